Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyBasicInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyBasicInfoRow
        Inherits Global.System.Data.DataRow
        
        Public Property ShoyoKikanTsukisu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.ShoyoKikanTsukisuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShoyoKikanTsukisu' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShoyoKikanTsukisuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCalenderInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.CalenderInputKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.CalenderInputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property CalenderInputKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.CalenderInputKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'CalenderInputKbn' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.CalenderInputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNichiShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NichiShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NichiShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NichiShoteiRoudouJikan() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.NichiShoteiRoudouJikanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NichiShoteiRoudouJikan' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NichiShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoteiRoudouInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShoteiRoudouInputKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShoteiRoudouInputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoteiRoudouInputKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ShoteiRoudouInputKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShoteiRoudouInputKbn' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShoteiRoudouInputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukiShoteiRoudouNissu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukiShoteiRoudouNissu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'TsukiShoteiRoudouNissu' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukiShoteiRoudouNissuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukiShoteiRoudouNissuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'TsukiShoteiRoudouNissuKbn' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukiShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukiShoteiRoudouJikan() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'TsukiShoteiRoudouJikan' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukiShoteiRoudouJikanKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukiShoteiRoudouJikanKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'TsukiShoteiRoudouJikanKbn' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKijunDateSetteiZumiKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateSetteiZumiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateSetteiZumiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuKijunDateSetteiZumiKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateSetteiZumiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKijunDateSetteiZumiKbn' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateSetteiZumiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuFuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuFuyoKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.YuukyuFuyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuFuyoKbn' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKoushinTsuki() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKoushinTsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKoushinTsukiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuKoushinTsuki() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuKoushinTsukiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKoushinTsuki' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKoushinTsukiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFuyoGendoNissu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuFuyoGendoNissu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuFuyoGendoNissu' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKoushinKaishiNen() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKoushinKaishiNenColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuKoushinKaishiNen() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuKoushinKaishiNenColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKoushinKaishiNen' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuMinusKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuMinusKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuMinusKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuMinusKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.YuukyuMinusKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuMinusKbn' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuMinusKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKasanNissu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKasanNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKasanNissuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuKasanNissu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuKasanNissuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKasanNissu' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKasanNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKurikoshiKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuKurikoshiKbn() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKurikoshiKbn' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKurikoshiNissu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiNissuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuKurikoshiNissu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiNissuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKurikoshiNissu' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFuyoGendoNissuKei() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuFuyoGendoNissuKei() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuFuyoGendoNissuKei' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFurikaeKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuFurikaeKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuFurikaeKbn' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuFurikaeTanniKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeTanniKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeTanniKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YuukyuFurikaeTanniKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeTanniKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuFurikaeTanniKbn' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuFurikaeTanniKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJikanYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JikanYuukyuFuyoKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'JikanYuukyuFuyoKbn' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJikanYuukyuFuyoNissu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JikanYuukyuFuyoNissu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoNissuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'JikanYuukyuFuyoNissu' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYuukyuKanzanJikan() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
