Partial Public Class NkyShainInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyShainInfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKotsuTsukinhiKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''KotsuTsukinhiKoumokuKbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property KotsuTsukinhiKoumokuKbn() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KotsuTsukinhiKoumokuKbn' の値は DBNull " & _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKotsuTsukinhiKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''KotsuTsukinhiKoumokuID @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property KotsuTsukinhiKoumokuID() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KotsuTsukinhiKoumokuID' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKotsuTsukinhiJyogen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''KotsuTsukinhiJyogen @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property KotsuTsukinhiJyogen() As Decimal
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName)),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KotsuTsukinhiJyogen' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHendoTsukinhiInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''HendoTsukinhiInputKbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property HendoTsukinhiInputKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'HendoTsukinhiInputKbn' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukinKyori() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''TsukinKyori @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property TsukinKyori() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TsukinKyori' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukinKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''TsukinKbnID @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property TsukinKbnID() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TsukinKbnID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuFuyoKbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuFuyoKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuFuyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKoushinTsuki() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuKoushinTsuki @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuKoushinTsuki() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKoushinTsuki' の値は DBNull です。" & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFuyoGendoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuFuyoGendoNissu @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuFuyoGendoNissu() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuFuyoGendoNissu' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKoushinKaishiNen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuKoushinKaishiNen @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuKoushinKaishiNen() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKoushinKaishiNen' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuMinusKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuMinusKbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuMinusKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuMinusKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKasanNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuKasanNissu @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuKasanNissu() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKasanNissu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenkaiYuukyuFuyoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''ZenkaiYuukyuFuyoNissu @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property ZenkaiYuukyuFuyoNissu() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenkaiYuukyuFuyoNissu' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFuyoGendoNissuKei() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuFuyoGendoNissuKei @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuFuyoGendoNissuKei() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuFuyoGendoNissuKei' の値は DBNull で" & _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFurikaeKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuFurikaeKbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuFurikaeKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuFurikaeKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJikanYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''JikanYuukyuFuyoKbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property JikanYuukyuFuyoKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'JikanYuukyuFuyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJikanYuukyuFuyoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''JikanYuukyuFuyoNissu @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property JikanYuukyuFuyoNissu() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'JikanYuukyuFuyoNissu' の値は DBNull です。" & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKurikoshiNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuKurikoshiNissu @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuKurikoshiNissu() As Integer
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName)),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKurikoshiNissu' の値は DBNull です。" & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKijunDate1() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuKijunDate1 @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuKijunDate1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKijunDate1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKijunDate1Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuKijunDate1Kbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuKijunDate1Kbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKijunDate1Kbn' の値は DBNull です。" & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKijunDate2() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''YuukyuKijunDate2 @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property YuukyuKijunDate2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKijunDate2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCloudKyuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''CloudKyuyoKbn @ Column
        '''</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1025:ReplaceRepetitiveArgumentsWithParamArray")>  _
        Public Property CloudKyuyoKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'CloudKyuyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsudoiRiyoshaID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
