Partial Public Class NkyShoyoMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShoyoMeisaiRow
        Inherits Global.System.Data.DataRow
        
        Public Property FuyosuChoseiNeedKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'FuyosuChoseiNeedKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShahoKei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShahoKeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShahoKeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShahoKei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.ShahoKeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShahoKei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShahoKeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoGokei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KojoGokeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KojoGokeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojoGokei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.KojoGokeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'KojoGokei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KojoGokeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChosei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ChoseiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ChoseiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Chosei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.ChoseiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'Chosei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ChoseiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoSokei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KojoSokeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KojoSokeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojoSokei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.KojoSokeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'KojoSokei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KojoSokeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSashihikiShikyu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.SashihikiShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.SashihikiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SashihikiShikyu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.SashihikiShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'SashihikiShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.SashihikiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenTotalShikyu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.NenTotalShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.NenTotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NenTotalShikyu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.NenTotalShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'NenTotalShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.NenTotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenTotalKazei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.NenTotalKazeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.NenTotalKazeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NenTotalKazei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.NenTotalKazeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'NenTotalKazei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.NenTotalKazeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuSanshutsuKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShotokuSanshutsuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShotokuSanshutsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuSanshutsuKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShotokuSanshutsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShotokuSanshutsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShotokuSanshutsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuZeiRitsu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShotokuZeiRitsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuZeiRitsu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.ShotokuZeiRitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShotokuZeiRitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojo() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KojoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Kojo() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.KojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'Kojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KojoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NComment() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.CommentColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.CommentColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Comment() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.CommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'Comment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.CommentColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJidoTaishogaiFlg() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.JidoTaishogaiFlgColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JidoTaishogaiFlgColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JidoTaishogaiFlg() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.JidoTaishogaiFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'JidoTaishogaiFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JidoTaishogaiFlgColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLockFlg() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.LockFlgColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.LockFlgColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LockFlg() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.LockFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'LockFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.LockFlgColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMeisaiMakingKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.MeisaiMakingKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.MeisaiMakingKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property MeisaiMakingKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.MeisaiMakingKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'MeisaiMakingKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.MeisaiMakingKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldBit() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldBitColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldBit() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldBitColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShoyoMeisaiYobiFieldBit' の値は DBNull " & _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldInt() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldIntColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldInt() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldIntColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShoyoMeisaiYobiFieldInt' の値は DBNull " & _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldDecimal() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShoyoMeisaiYobiFieldDecimal' の値は DBNu" & _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldChar() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldCharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldChar() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldCharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShoyoMeisaiYobiFieldChar' の値は DBNull " & _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldVachar() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldVacharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldVachar() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldVacharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShoyoMeisaiYobiFieldVachar' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldDatetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShoyoMeisaiYobiFieldDatetime' の値は DBN" & _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyShoyoMeisai.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
