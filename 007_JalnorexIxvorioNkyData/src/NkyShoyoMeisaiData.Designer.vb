Option Strict Off
Option Explicit On

Partial Public Class NkyShoyoMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShoyoMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyShoyoMeisaiRow)
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnTsuki As Global.System.Data.DataColumn
        
        Private columnKai As Global.System.Data.DataColumn
        
        Private columnKanriID As Global.System.Data.DataColumn
        
        Private columnShainCode As Global.System.Data.DataColumn
        
        Private columnShainName As Global.System.Data.DataColumn
        
        Private columnShainNameFurigana As Global.System.Data.DataColumn
        
        Private columnKoyouKbnID As Global.System.Data.DataColumn
        
        Private columnKoyouKbnName As Global.System.Data.DataColumn
        
        Private columnBukaCode As Global.System.Data.DataColumn
        
        Private columnBukaName As Global.System.Data.DataColumn
        
        Private columnYakushokuID As Global.System.Data.DataColumn
        
        Private columnYakushokuName As Global.System.Data.DataColumn
        
        Private columnJigyoshoCode As Global.System.Data.DataColumn
        
        Private columnJigyoshoName As Global.System.Data.DataColumn
        
        Private columnShikyubi As Global.System.Data.DataColumn
        
        Private columnShoyoName As Global.System.Data.DataColumn
        
        Private columnBirthday As Global.System.Data.DataColumn
        
        Private columnShiharaiKbn As Global.System.Data.DataColumn
        
        Private columnKoyoHokenKbn As Global.System.Data.DataColumn
        
        Private columnRodoHokenKbn As Global.System.Data.DataColumn
        
        Private columnRosaiHokenKbn As Global.System.Data.DataColumn
        
        Private columnTotalShikyu As Global.System.Data.DataColumn
        
        Private columnKazeiTaisho As Global.System.Data.DataColumn
        
        Private columnHikazeiTaisho As Global.System.Data.DataColumn
        
        Private columnChinginShukeiTaisho As Global.System.Data.DataColumn
        
        Private columnHoushuShukeiTaisho As Global.System.Data.DataColumn
        
        Private columnFuyosu As Global.System.Data.DataColumn
        
        Private columnFuyosuChoseiKbn As Global.System.Data.DataColumn
        
        Private columnChoseiMaeFuyosu As Global.System.Data.DataColumn
        
        Private columnFuyosuChoseiNeedKbn As Global.System.Data.DataColumn
        
        Private columnShahoKei As Global.System.Data.DataColumn
        
        Private columnKojoGokei As Global.System.Data.DataColumn
        
        Private columnChosei As Global.System.Data.DataColumn
        
        Private columnKojoSokei As Global.System.Data.DataColumn
        
        Private columnSashihikiShikyu As Global.System.Data.DataColumn
        
        Private columnNenTotalShikyu As Global.System.Data.DataColumn
        
        Private columnNenTotalKazei As Global.System.Data.DataColumn
        
        Private columnShotokuSanshutsuKbn As Global.System.Data.DataColumn
        
        Private columnShotokuZeiRitsu As Global.System.Data.DataColumn
        
        Private columnKojo As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnJidoTaishogaiFlg As Global.System.Data.DataColumn
        
        Private columnLockFlg As Global.System.Data.DataColumn
        
        Private columnMeisaiMakingKbn As Global.System.Data.DataColumn
        
        Private columnShoyoMeisaiYobiFieldBit As Global.System.Data.DataColumn
        
        Private columnShoyoMeisaiYobiFieldInt As Global.System.Data.DataColumn
        
        Private columnShoyoMeisaiYobiFieldDecimal As Global.System.Data.DataColumn
        
        Private columnShoyoMeisaiYobiFieldChar As Global.System.Data.DataColumn
        
        Private columnShoyoMeisaiYobiFieldVachar As Global.System.Data.DataColumn
        
        Private columnShoyoMeisaiYobiFieldDatetime As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        Private columnGetsujiGenzeimaeRuikei As Global.System.Data.DataColumn
        
        Private columnGetsujiGenzeimaeKojoZan As Global.System.Data.DataColumn
        
        Private columnGetsujiGenzeimaeShotokuzei As Global.System.Data.DataColumn
        
        Private columnGetsujiGenzeiGaku As Global.System.Data.DataColumn
        
        Private columnGetsujiGenzeiZan As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JidoTaishogaiFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJidoTaishogaiFlg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LockFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockFlg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MeisaiMakingKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisaiMakingKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoMeisaiYobiFieldBitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoMeisaiYobiFieldBit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoMeisaiYobiFieldIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoMeisaiYobiFieldInt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoMeisaiYobiFieldDecimalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoMeisaiYobiFieldDecimal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoMeisaiYobiFieldCharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoMeisaiYobiFieldChar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoMeisaiYobiFieldVacharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoMeisaiYobiFieldVachar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoMeisaiYobiFieldDatetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoMeisaiYobiFieldDatetime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GetsujiGenzeimaeRuikeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeimaeRuikei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GetsujiGenzeimaeKojoZanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeimaeKojoZan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GetsujiGenzeimaeShotokuzeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeimaeShotokuzei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GetsujiGenzeiGakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeiGaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GetsujiGenzeiZanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeiZan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_NkyShoyoMeisaiRow
            Get
                Return CType(Me.Rows(index),T_NkyShoyoMeisaiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShoyoMeisaiRowChanging As T_NkyShoyoMeisaiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShoyoMeisaiRowChanged As T_NkyShoyoMeisaiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShoyoMeisaiRowDeleting As T_NkyShoyoMeisaiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyShoyoMeisaiRowDeleted As T_NkyShoyoMeisaiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_NkyShoyoMeisaiRow(ByVal row As T_NkyShoyoMeisaiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_NkyShoyoMeisaiRow( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal Tsuki As Integer,  _
                    ByVal Kai As Integer,  _
                    ByVal KanriID As Integer,  _
                    ByVal ShainCode As String,  _
                    ByVal ShainName As String,  _
                    ByVal ShainNameFurigana As String,  _
                    ByVal KoyouKbnID As Integer,  _
                    ByVal KoyouKbnName As String,  _
                    ByVal BukaCode As String,  _
                    ByVal BukaName As String,  _
                    ByVal YakushokuID As Integer,  _
                    ByVal YakushokuName As String,  _
                    ByVal JigyoshoCode As Integer,  _
                    ByVal JigyoshoName As String,  _
                    ByVal Shikyubi As Date,  _
                    ByVal ShoyoName As String,  _
                    ByVal Birthday As Date,  _
                    ByVal ShiharaiKbn As String,  _
                    ByVal KoyoHokenKbn As Boolean,  _
                    ByVal RodoHokenKbn As String,  _
                    ByVal RosaiHokenKbn As Boolean,  _
                    ByVal TotalShikyu As Decimal,  _
                    ByVal KazeiTaisho As Decimal,  _
                    ByVal HikazeiTaisho As Decimal,  _
                    ByVal ChinginShukeiTaisho As Decimal,  _
                    ByVal HoushuShukeiTaisho As Decimal,  _
                    ByVal Fuyosu As Integer,  _
                    ByVal FuyosuChoseiKbn As Boolean,  _
                    ByVal ChoseiMaeFuyosu As Integer,  _
                    ByVal FuyosuChoseiNeedKbn As Boolean,  _
                    ByVal ShahoKei As Decimal,  _
                    ByVal KojoGokei As Decimal,  _
                    ByVal Chosei As Decimal,  _
                    ByVal KojoSokei As Decimal,  _
                    ByVal SashihikiShikyu As Decimal,  _
                    ByVal NenTotalShikyu As Decimal,  _
                    ByVal NenTotalKazei As Decimal,  _
                    ByVal ShotokuSanshutsuKbn As String,  _
                    ByVal ShotokuZeiRitsu As Decimal,  _
                    ByVal Kojo As Decimal,  _
                    ByVal Comment As String,  _
                    ByVal JidoTaishogaiFlg As Boolean,  _
                    ByVal LockFlg As Boolean,  _
                    ByVal MeisaiMakingKbn As Boolean,  _
                    ByVal ShoyoMeisaiYobiFieldBit As Boolean,  _
                    ByVal ShoyoMeisaiYobiFieldInt As Integer,  _
                    ByVal ShoyoMeisaiYobiFieldDecimal As Decimal,  _
                    ByVal ShoyoMeisaiYobiFieldChar As String,  _
                    ByVal ShoyoMeisaiYobiFieldVachar As String,  _
                    ByVal ShoyoMeisaiYobiFieldDatetime As Date,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date,  _
                    ByVal GetsujiGenzeimaeRuikei As Decimal,  _
                    ByVal GetsujiGenzeimaeKojoZan As Decimal,  _
                    ByVal GetsujiGenzeimaeShotokuzei As Decimal,  _
                    ByVal GetsujiGenzeiGaku As Decimal,  _
                    ByVal GetsujiGenzeiZan As Decimal) As T_NkyShoyoMeisaiRow
            Dim rowT_NkyShoyoMeisaiRow As T_NkyShoyoMeisaiRow = CType(Me.NewRow,T_NkyShoyoMeisaiRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, Tsuki, Kai, KanriID, ShainCode, ShainName, ShainNameFurigana, KoyouKbnID, KoyouKbnName, BukaCode, BukaName, YakushokuID, YakushokuName, JigyoshoCode, JigyoshoName, Shikyubi, ShoyoName, Birthday, ShiharaiKbn, KoyoHokenKbn, RodoHokenKbn, RosaiHokenKbn, TotalShikyu, KazeiTaisho, HikazeiTaisho, ChinginShukeiTaisho, HoushuShukeiTaisho, Fuyosu, FuyosuChoseiKbn, ChoseiMaeFuyosu, FuyosuChoseiNeedKbn, ShahoKei, KojoGokei, Chosei, KojoSokei, SashihikiShikyu, NenTotalShikyu, NenTotalKazei, ShotokuSanshutsuKbn, ShotokuZeiRitsu, Kojo, Comment, JidoTaishogaiFlg, LockFlg, MeisaiMakingKbn, ShoyoMeisaiYobiFieldBit, ShoyoMeisaiYobiFieldInt, ShoyoMeisaiYobiFieldDecimal, ShoyoMeisaiYobiFieldChar, ShoyoMeisaiYobiFieldVachar, ShoyoMeisaiYobiFieldDatetime, RowVersion, LastUpdateUserID, LastUpdateTime, GetsujiGenzeimaeRuikei, GetsujiGenzeimaeKojoZan, GetsujiGenzeimaeShotokuzei, GetsujiGenzeiGaku, GetsujiGenzeiZan}
            rowT_NkyShoyoMeisaiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_NkyShoyoMeisaiRow)
            Return rowT_NkyShoyoMeisaiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDTsukiKaiKanriID( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal Tsuki As Integer,  _
                    ByVal Kai As Integer,  _
                    ByVal KanriID As Integer) As T_NkyShoyoMeisaiRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, Tsuki, Kai, KanriID}),T_NkyShoyoMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyShoyoMeisaiDataTable = CType(MyBase.Clone,T_NkyShoyoMeisaiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyShoyoMeisaiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnShainName = MyBase.Columns("ShainName")
            Me.columnShainNameFurigana = MyBase.Columns("ShainNameFurigana")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoyouKbnName = MyBase.Columns("KoyouKbnName")
            Me.columnBukaCode = MyBase.Columns("BukaCode")
            Me.columnBukaName = MyBase.Columns("BukaName")
            Me.columnYakushokuID = MyBase.Columns("YakushokuID")
            Me.columnYakushokuName = MyBase.Columns("YakushokuName")
            Me.columnJigyoshoCode = MyBase.Columns("JigyoshoCode")
            Me.columnJigyoshoName = MyBase.Columns("JigyoshoName")
            Me.columnShikyubi = MyBase.Columns("Shikyubi")
            Me.columnShoyoName = MyBase.Columns("ShoyoName")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnShiharaiKbn = MyBase.Columns("ShiharaiKbn")
            Me.columnKoyoHokenKbn = MyBase.Columns("KoyoHokenKbn")
            Me.columnRodoHokenKbn = MyBase.Columns("RodoHokenKbn")
            Me.columnRosaiHokenKbn = MyBase.Columns("RosaiHokenKbn")
            Me.columnTotalShikyu = MyBase.Columns("TotalShikyu")
            Me.columnKazeiTaisho = MyBase.Columns("KazeiTaisho")
            Me.columnHikazeiTaisho = MyBase.Columns("HikazeiTaisho")
            Me.columnChinginShukeiTaisho = MyBase.Columns("ChinginShukeiTaisho")
            Me.columnHoushuShukeiTaisho = MyBase.Columns("HoushuShukeiTaisho")
            Me.columnFuyosu = MyBase.Columns("Fuyosu")
            Me.columnFuyosuChoseiKbn = MyBase.Columns("FuyosuChoseiKbn")
            Me.columnChoseiMaeFuyosu = MyBase.Columns("ChoseiMaeFuyosu")
            Me.columnFuyosuChoseiNeedKbn = MyBase.Columns("FuyosuChoseiNeedKbn")
            Me.columnShahoKei = MyBase.Columns("ShahoKei")
            Me.columnKojoGokei = MyBase.Columns("KojoGokei")
            Me.columnChosei = MyBase.Columns("Chosei")
            Me.columnKojoSokei = MyBase.Columns("KojoSokei")
            Me.columnSashihikiShikyu = MyBase.Columns("SashihikiShikyu")
            Me.columnNenTotalShikyu = MyBase.Columns("NenTotalShikyu")
            Me.columnNenTotalKazei = MyBase.Columns("NenTotalKazei")
            Me.columnShotokuSanshutsuKbn = MyBase.Columns("ShotokuSanshutsuKbn")
            Me.columnShotokuZeiRitsu = MyBase.Columns("ShotokuZeiRitsu")
            Me.columnKojo = MyBase.Columns("Kojo")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnJidoTaishogaiFlg = MyBase.Columns("JidoTaishogaiFlg")
            Me.columnLockFlg = MyBase.Columns("LockFlg")
            Me.columnMeisaiMakingKbn = MyBase.Columns("MeisaiMakingKbn")
            Me.columnShoyoMeisaiYobiFieldBit = MyBase.Columns("ShoyoMeisaiYobiFieldBit")
            Me.columnShoyoMeisaiYobiFieldInt = MyBase.Columns("ShoyoMeisaiYobiFieldInt")
            Me.columnShoyoMeisaiYobiFieldDecimal = MyBase.Columns("ShoyoMeisaiYobiFieldDecimal")
            Me.columnShoyoMeisaiYobiFieldChar = MyBase.Columns("ShoyoMeisaiYobiFieldChar")
            Me.columnShoyoMeisaiYobiFieldVachar = MyBase.Columns("ShoyoMeisaiYobiFieldVachar")
            Me.columnShoyoMeisaiYobiFieldDatetime = MyBase.Columns("ShoyoMeisaiYobiFieldDatetime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnGetsujiGenzeimaeRuikei = MyBase.Columns("GetsujiGenzeimaeRuikei")
            Me.columnGetsujiGenzeimaeKojoZan = MyBase.Columns("GetsujiGenzeimaeKojoZan")
            Me.columnGetsujiGenzeimaeShotokuzei = MyBase.Columns("GetsujiGenzeimaeShotokuzei")
            Me.columnGetsujiGenzeiGaku = MyBase.Columns("GetsujiGenzeiGaku")
            Me.columnGetsujiGenzeiZan = MyBase.Columns("GetsujiGenzeiZan")
        End Sub
        
    End Class
    
End Class
