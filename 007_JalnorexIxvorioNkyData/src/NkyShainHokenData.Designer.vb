Option Strict Off
Option Explicit On

Partial Public Class NkyShainHokenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyShainHokenDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainHokenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuMoreThanTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuMoreThanTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuKeizokuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuKeizoku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuSonotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuSonota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuSonotaCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuSonotaComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuKaishuTempuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuKaishuTempu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuKaishuFunoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuKaishuFuno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuKaishuMesshitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuKaishuMesshitsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuAge70Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuAge70
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoshitsuFugaitoDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshitsuFugaitoDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiSokyuMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiSokyuMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiAge70Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiAge70
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiSanteiMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiSanteiMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiMoreThanTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiMoreThanTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiGeppenYoteiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiGeppenYotei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiNyushaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiNyusha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiKyukaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiKyuka
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiNenkanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiNenkan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiPartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiPartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiShortTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiShortTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiSonotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiSonota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SanteiSonotaCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiSonotaComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenSokyuMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenSokyuMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenAge70Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenAge70
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenMoreThanTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenMoreThanTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenShortTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenShortTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenShokokyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenShokokyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenShokokyuCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenShokokyuComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenKenpoGeppenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenKenpoGeppen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenSonotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenSonota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeppenSonotaCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeppenSonotaComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoAge70Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoAge70
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoMoreThanTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoMoreThanTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoShoyoGassanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShoyoGassan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoFirstDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoFirstDate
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyShainHokenRow
            Get
                Return CType(Me.Rows(index),M_NkyShainHokenRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHokenRowChanging As M_NkyShainHokenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHokenRowChanged As M_NkyShainHokenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHokenRowDeleting As M_NkyShainHokenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHokenRowDeleted As M_NkyShainHokenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddM_NkyShainHokenRow(ByVal row As M_NkyShainHokenRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddM_NkyShainHokenRow( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal KanriID As Integer,  _
                    ByVal StartYmd As String,  _
                    ByVal EndYmd As String,  _
                    ByVal KenpoShutokuYmd As Date,  _
                    ByVal KenpoSoshitsuYmd As Date,  _
                    ByVal KenpoCode As String,  _
                    ByVal KaigoShutokuYmd As Date,  _
                    ByVal KaigoSoshitsuYmd As Date,  _
                    ByVal KounenShutokuYmd As Date,  _
                    ByVal KounenSoshitsuYmd As Date,  _
                    ByVal KounenCode1 As String,  _
                    ByVal KounenCode2 As String,  _
                    ByVal KikinShutokuYmd As Date,  _
                    ByVal KikinSoshitsuYmd As Date,  _
                    ByVal KikinKanyushaCode As String,  _
                    ByVal KoyouShutokuYmd As Date,  _
                    ByVal KoyouSoshitsuYmd As Date,  _
                    ByVal KoyouHihokenshaCode1 As String,  _
                    ByVal KoyouHihokenshaCode2 As String,  _
                    ByVal KoyouHihokenshaCode3 As String,  _
                    ByVal YakushokuKbn As String,  _
                    ByVal RousaiTaishoshaKbn As Boolean,  _
                    ByVal ShutokuAge70 As Boolean,  _
                    ByVal ShutokuMoreThanTwo As Boolean,  _
                    ByVal ShutokuKeizoku As Boolean,  _
                    ByVal ShutokuSonota As Boolean,  _
                    ByVal ShutokuSonotaComment As String,  _
                    ByVal ShutokuAddress As String,  _
                    ByVal ShutokuAddressComment As String,  _
                    ByVal SoshitsuTaishoku As Boolean,  _
                    ByVal SoshitsuTaishokuDate As Date,  _
                    ByVal SoshitsuShibo As Boolean,  _
                    ByVal SoshitsuShiboDate As Date,  _
                    ByVal SoshitsuAge75 As Boolean,  _
                    ByVal SoshitsuShogai As Boolean,  _
                    ByVal SoshitsuShakaiHosho As Integer,  _
                    ByVal SoshitsuMoreThanTwo As Boolean,  _
                    ByVal SoshitsuKeizoku As Boolean,  _
                    ByVal SoshitsuSonota As Boolean,  _
                    ByVal SoshitsuSonotaComment As String,  _
                    ByVal SoshitsuKaishuTempu As Integer,  _
                    ByVal SoshitsuKaishuFuno As Integer,  _
                    ByVal SoshitsuKaishuMesshitsu As Integer,  _
                    ByVal SoshitsuAge70 As Boolean,  _
                    ByVal SoshitsuFugaitoDate As Date,  _
                    ByVal SanteiSokyuMonth As Integer,  _
                    ByVal SanteiAge70 As Boolean,  _
                    ByVal SanteiSanteiMonth As Integer,  _
                    ByVal SanteiMoreThanTwo As Boolean,  _
                    ByVal SanteiGeppenYotei As Boolean,  _
                    ByVal SanteiNyusha As Boolean,  _
                    ByVal SanteiKyuka As Boolean,  _
                    ByVal SanteiNenkan As Boolean,  _
                    ByVal SanteiPartTime As Boolean,  _
                    ByVal SanteiShortTime As Boolean,  _
                    ByVal SanteiSonota As Boolean,  _
                    ByVal SanteiSonotaComment As String,  _
                    ByVal GeppenSokyuMonth As Integer,  _
                    ByVal GeppenAge70 As Boolean,  _
                    ByVal GeppenMoreThanTwo As Boolean,  _
                    ByVal GeppenShortTime As Boolean,  _
                    ByVal GeppenShokokyu As Boolean,  _
                    ByVal GeppenShokokyuComment As String,  _
                    ByVal GeppenKenpoGeppen As Boolean,  _
                    ByVal GeppenSonota As Boolean,  _
                    ByVal GeppenSonotaComment As String,  _
                    ByVal ShoyoAge70 As Boolean,  _
                    ByVal ShoyoMoreThanTwo As Boolean,  _
                    ByVal ShoyoShoyoGassan As Boolean,  _
                    ByVal ShoyoFirstDate As Date,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date) As M_NkyShainHokenRow
            Dim rowM_NkyShainHokenRow As M_NkyShainHokenRow = CType(Me.NewRow,M_NkyShainHokenRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoShutokuYmd, KenpoSoshitsuYmd, KenpoCode, KaigoShutokuYmd, KaigoSoshitsuYmd, KounenShutokuYmd, KounenSoshitsuYmd, KounenCode1, KounenCode2, KikinShutokuYmd, KikinSoshitsuYmd, KikinKanyushaCode, KoyouShutokuYmd, KoyouSoshitsuYmd, KoyouHihokenshaCode1, KoyouHihokenshaCode2, KoyouHihokenshaCode3, YakushokuKbn, RousaiTaishoshaKbn, ShutokuAge70, ShutokuMoreThanTwo, ShutokuKeizoku, ShutokuSonota, ShutokuSonotaComment, ShutokuAddress, ShutokuAddressComment, SoshitsuTaishoku, SoshitsuTaishokuDate, SoshitsuShibo, SoshitsuShiboDate, SoshitsuAge75, SoshitsuShogai, SoshitsuShakaiHosho, SoshitsuMoreThanTwo, SoshitsuKeizoku, SoshitsuSonota, SoshitsuSonotaComment, SoshitsuKaishuTempu, SoshitsuKaishuFuno, SoshitsuKaishuMesshitsu, SoshitsuAge70, SoshitsuFugaitoDate, SanteiSokyuMonth, SanteiAge70, SanteiSanteiMonth, SanteiMoreThanTwo, SanteiGeppenYotei, SanteiNyusha, SanteiKyuka, SanteiNenkan, SanteiPartTime, SanteiShortTime, SanteiSonota, SanteiSonotaComment, GeppenSokyuMonth, GeppenAge70, GeppenMoreThanTwo, GeppenShortTime, GeppenShokokyu, GeppenShokokyuComment, GeppenKenpoGeppen, GeppenSonota, GeppenSonotaComment, ShoyoAge70, ShoyoMoreThanTwo, ShoyoShoyoGassan, ShoyoFirstDate, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyShainHokenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyShainHokenRow)
            Return rowM_NkyShainHokenRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDKanriIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal StartYmd As String) As M_NkyShainHokenRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, StartYmd}),M_NkyShainHokenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainHokenDataTable = CType(MyBase.Clone,M_NkyShainHokenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainHokenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKenpoShutokuYmd = MyBase.Columns("KenpoShutokuYmd")
            Me.columnKenpoSoshitsuYmd = MyBase.Columns("KenpoSoshitsuYmd")
            Me.columnKenpoCode = MyBase.Columns("KenpoCode")
            Me.columnKaigoShutokuYmd = MyBase.Columns("KaigoShutokuYmd")
            Me.columnKaigoSoshitsuYmd = MyBase.Columns("KaigoSoshitsuYmd")
            Me.columnKounenShutokuYmd = MyBase.Columns("KounenShutokuYmd")
            Me.columnKounenSoshitsuYmd = MyBase.Columns("KounenSoshitsuYmd")
            Me.columnKounenCode1 = MyBase.Columns("KounenCode1")
            Me.columnKounenCode2 = MyBase.Columns("KounenCode2")
            Me.columnKikinShutokuYmd = MyBase.Columns("KikinShutokuYmd")
            Me.columnKikinSoshitsuYmd = MyBase.Columns("KikinSoshitsuYmd")
            Me.columnKikinKanyushaCode = MyBase.Columns("KikinKanyushaCode")
            Me.columnKoyouShutokuYmd = MyBase.Columns("KoyouShutokuYmd")
            Me.columnKoyouSoshitsuYmd = MyBase.Columns("KoyouSoshitsuYmd")
            Me.columnKoyouHihokenshaCode1 = MyBase.Columns("KoyouHihokenshaCode1")
            Me.columnKoyouHihokenshaCode2 = MyBase.Columns("KoyouHihokenshaCode2")
            Me.columnKoyouHihokenshaCode3 = MyBase.Columns("KoyouHihokenshaCode3")
            Me.columnYakushokuKbn = MyBase.Columns("YakushokuKbn")
            Me.columnRousaiTaishoshaKbn = MyBase.Columns("RousaiTaishoshaKbn")
            Me.columnShutokuAge70 = MyBase.Columns("ShutokuAge70")
            Me.columnShutokuMoreThanTwo = MyBase.Columns("ShutokuMoreThanTwo")
            Me.columnShutokuKeizoku = MyBase.Columns("ShutokuKeizoku")
            Me.columnShutokuSonota = MyBase.Columns("ShutokuSonota")
            Me.columnShutokuSonotaComment = MyBase.Columns("ShutokuSonotaComment")
            Me.columnShutokuAddress = MyBase.Columns("ShutokuAddress")
            Me.columnShutokuAddressComment = MyBase.Columns("ShutokuAddressComment")
            Me.columnSoshitsuTaishoku = MyBase.Columns("SoshitsuTaishoku")
            Me.columnSoshitsuTaishokuDate = MyBase.Columns("SoshitsuTaishokuDate")
            Me.columnSoshitsuShibo = MyBase.Columns("SoshitsuShibo")
            Me.columnSoshitsuShiboDate = MyBase.Columns("SoshitsuShiboDate")
            Me.columnSoshitsuAge75 = MyBase.Columns("SoshitsuAge75")
            Me.columnSoshitsuShogai = MyBase.Columns("SoshitsuShogai")
            Me.columnSoshitsuShakaiHosho = MyBase.Columns("SoshitsuShakaiHosho")
            Me.columnSoshitsuMoreThanTwo = MyBase.Columns("SoshitsuMoreThanTwo")
            Me.columnSoshitsuKeizoku = MyBase.Columns("SoshitsuKeizoku")
            Me.columnSoshitsuSonota = MyBase.Columns("SoshitsuSonota")
            Me.columnSoshitsuSonotaComment = MyBase.Columns("SoshitsuSonotaComment")
            Me.columnSoshitsuKaishuTempu = MyBase.Columns("SoshitsuKaishuTempu")
            Me.columnSoshitsuKaishuFuno = MyBase.Columns("SoshitsuKaishuFuno")
            Me.columnSoshitsuKaishuMesshitsu = MyBase.Columns("SoshitsuKaishuMesshitsu")
            Me.columnSoshitsuAge70 = MyBase.Columns("SoshitsuAge70")
            Me.columnSoshitsuFugaitoDate = MyBase.Columns("SoshitsuFugaitoDate")
            Me.columnSanteiSokyuMonth = MyBase.Columns("SanteiSokyuMonth")
            Me.columnSanteiAge70 = MyBase.Columns("SanteiAge70")
            Me.columnSanteiSanteiMonth = MyBase.Columns("SanteiSanteiMonth")
            Me.columnSanteiMoreThanTwo = MyBase.Columns("SanteiMoreThanTwo")
            Me.columnSanteiGeppenYotei = MyBase.Columns("SanteiGeppenYotei")
            Me.columnSanteiNyusha = MyBase.Columns("SanteiNyusha")
            Me.columnSanteiKyuka = MyBase.Columns("SanteiKyuka")
            Me.columnSanteiNenkan = MyBase.Columns("SanteiNenkan")
            Me.columnSanteiPartTime = MyBase.Columns("SanteiPartTime")
            Me.columnSanteiShortTime = MyBase.Columns("SanteiShortTime")
            Me.columnSanteiSonota = MyBase.Columns("SanteiSonota")
            Me.columnSanteiSonotaComment = MyBase.Columns("SanteiSonotaComment")
            Me.columnGeppenSokyuMonth = MyBase.Columns("GeppenSokyuMonth")
            Me.columnGeppenAge70 = MyBase.Columns("GeppenAge70")
            Me.columnGeppenMoreThanTwo = MyBase.Columns("GeppenMoreThanTwo")
            Me.columnGeppenShortTime = MyBase.Columns("GeppenShortTime")
            Me.columnGeppenShokokyu = MyBase.Columns("GeppenShokokyu")
            Me.columnGeppenShokokyuComment = MyBase.Columns("GeppenShokokyuComment")
            Me.columnGeppenKenpoGeppen = MyBase.Columns("GeppenKenpoGeppen")
            Me.columnGeppenSonota = MyBase.Columns("GeppenSonota")
            Me.columnGeppenSonotaComment = MyBase.Columns("GeppenSonotaComment")
            Me.columnShoyoAge70 = MyBase.Columns("ShoyoAge70")
            Me.columnShoyoMoreThanTwo = MyBase.Columns("ShoyoMoreThanTwo")
            Me.columnShoyoShoyoGassan = MyBase.Columns("ShoyoShoyoGassan")
            Me.columnShoyoFirstDate = MyBase.Columns("ShoyoFirstDate")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
    End Class
    
End Class
