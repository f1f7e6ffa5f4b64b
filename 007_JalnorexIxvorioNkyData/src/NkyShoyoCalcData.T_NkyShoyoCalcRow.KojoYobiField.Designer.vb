Option Strict Off
Option Explicit On

Partial Public Class NkyShoyoCalcData
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T_NkyShoyoCalcRow
        Inherits Global.System.Data.DataRow
        
        Public Property FuyosuChoseiNeedKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiNeedKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'FuyosuChoseiNeedKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiNeedKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShahoKei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShahoKeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShahoKeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShahoKei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.ShahoKeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShahoKei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShahoKeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoGokei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.KojoGokeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.KojoGokeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojoGokei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.KojoGokeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'KojoGokei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.KojoGokeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChosei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ChoseiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ChoseiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Chosei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.ChoseiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'Chosei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ChoseiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoSokei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.KojoSokeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.KojoSokeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojoSokei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.KojoSokeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'KojoSokei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.KojoSokeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSashihikiShikyu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.SashihikiShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.SashihikiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SashihikiShikyu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.SashihikiShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'SashihikiShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.SashihikiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenTotalShikyu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.NenTotalShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.NenTotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NenTotalShikyu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.NenTotalShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'NenTotalShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.NenTotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenTotalKazei() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.NenTotalKazeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.NenTotalKazeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NenTotalKazei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.NenTotalKazeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'NenTotalKazei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.NenTotalKazeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuSanshutsuKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShotokuSanshutsuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShotokuSanshutsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuSanshutsuKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.ShotokuSanshutsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShotokuSanshutsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShotokuSanshutsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuZeiRitsu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShotokuZeiRitsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuZeiRitsu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.ShotokuZeiRitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShotokuZeiRitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojo() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.KojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.KojoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Kojo() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.KojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'Kojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.KojoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NComment() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.CommentColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.CommentColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Comment() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.CommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'Comment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.CommentColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJidoTaishogaiFlg() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.JidoTaishogaiFlgColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.JidoTaishogaiFlgColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JidoTaishogaiFlg() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.JidoTaishogaiFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'JidoTaishogaiFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.JidoTaishogaiFlgColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLockFlg() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.LockFlgColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.LockFlgColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LockFlg() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.LockFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'LockFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.LockFlgColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMeisaiMakingKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.MeisaiMakingKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.MeisaiMakingKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property MeisaiMakingKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.MeisaiMakingKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'MeisaiMakingKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.MeisaiMakingKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldBit() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldBitColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldBit() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldBitColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShoyoMeisaiYobiFieldBit' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldInt() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldIntColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldInt() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldIntColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShoyoMeisaiYobiFieldInt' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldDecimal() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShoyoMeisaiYobiFieldDecimal' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldChar() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldCharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldChar() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldCharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShoyoMeisaiYobiFieldChar' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldVachar() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldVacharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldVachar() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldVacharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShoyoMeisaiYobiFieldVachar' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMeisaiYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMeisaiYobiFieldDatetime() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShoyoMeisaiYobiFieldDatetime' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.ShoyoMeisaiYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyShoyoCalc.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoCalc.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
