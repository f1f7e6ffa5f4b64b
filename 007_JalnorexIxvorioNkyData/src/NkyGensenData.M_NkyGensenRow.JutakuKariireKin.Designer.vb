Partial Public Class NkyGensenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyGensenRow
        Inherits Global.System.Data.DataRow
        
        Public Property TekiyoZenshoku1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.TekiyoZenshoku1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'TekiyoZenshoku1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoZenshoku1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTekiyoZenshoku2() As Object
            Get
                Return Me(Me.tableM_NkyGensen.TekiyoZenshoku2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoZenshoku2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TekiyoZenshoku2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.TekiyoZenshoku2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'TekiyoZenshoku2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoZenshoku2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSeimeiHokenryoNew() As Object
            Get
                Return Me(Me.tableM_NkyGensen.SeimeiHokenryoNewColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.SeimeiHokenryoNewColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SeimeiHokenryoNew() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.SeimeiHokenryoNewColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'SeimeiHokenryoNew' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.SeimeiHokenryoNewColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSeimeiHokenryoOld() As Object
            Get
                Return Me(Me.tableM_NkyGensen.SeimeiHokenryoOldColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.SeimeiHokenryoOldColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SeimeiHokenryoOld() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.SeimeiHokenryoOldColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'SeimeiHokenryoOld' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.SeimeiHokenryoOldColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKaigoIryoHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KaigoIryoHokenryoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KaigoIryoHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KaigoIryoHokenryo() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.KaigoIryoHokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KaigoIryoHokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KaigoIryoHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojinNenkinHokenryoNew() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KojinNenkinHokenryoNewColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KojinNenkinHokenryoNewColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojinNenkinHokenryoNew() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.KojinNenkinHokenryoNewColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KojinNenkinHokenryoNew' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KojinNenkinHokenryoNewColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojinNenkinHokenryoOld() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KojinNenkinHokenryoOldColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KojinNenkinHokenryoOldColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojinNenkinHokenryoOld() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.KojinNenkinHokenryoOldColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KojinNenkinHokenryoOld' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KojinNenkinHokenryoOldColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokubetsuKojoTekiyoSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinTokubetsuKojoTekiyoSu() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokubetsuKojoTekiyoSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokubetsuKojoTekiyoSuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinTokubetsuKojoTekiyoSuKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokubetsuKojoTekiyoSuKbn' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoTekiyoSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokubetsuKojoKanogaku() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKanogakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKanogakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinTokubetsuKojoKanogaku() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKanogakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokubetsuKojoKanogaku' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKanogakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyojuKaishiYmd1() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KyojuKaishiYmd1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KyojuKaishiYmd1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyojuKaishiYmd1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyGensen.KyojuKaishiYmd1Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KyojuKaishiYmd1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KyojuKaishiYmd1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokuteiKbn1() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinTokuteiKbn1() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokuteiKbn1' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokubetsuKojoKbn1() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinTokubetsuKojoKbn1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokubetsuKojoKbn1' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinNenmatsuZandaka1() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinNenmatsuZandaka1() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinNenmatsuZandaka1' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyojuKaishiYmd2() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KyojuKaishiYmd2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KyojuKaishiYmd2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyojuKaishiYmd2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyGensen.KyojuKaishiYmd2Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KyojuKaishiYmd2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KyojuKaishiYmd2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokuteiKbn2() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinTokuteiKbn2() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokuteiKbn2' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokuteiKbn2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokubetsuKojoKbn2() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinTokubetsuKojoKbn2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokubetsuKojoKbn2' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoKbn2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinNenmatsuZandaka2() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JutakuKariireKinNenmatsuZandaka2() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinNenmatsuZandaka2' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinNenmatsuZandaka2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyGensen.HaiNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiNameFurigana() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.HaiNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'HaiNameFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiName() As Object
            Get
                Return Me(Me.tableM_NkyGensen.HaiNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.HaiNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'HaiName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiKokugaiFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.HaiKokugaiFuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiKokugaiFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiKokugaiFuyoKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.HaiKokugaiFuyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'HaiKokugaiFuyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiKokugaiFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiGokeiShotoku() As Object
            Get
                Return Me(Me.tableM_NkyGensen.HaiGokeiShotokuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiGokeiShotokuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiGokeiShotoku() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.HaiGokeiShotokuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'HaiGokeiShotoku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiGokeiShotokuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKokuminNenkinHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KokuminNenkinHokenryoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KokuminNenkinHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
