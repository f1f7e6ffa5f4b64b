Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyGensenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyGensenRow
        Inherits Global.System.Data.DataRow
        
        Public Property FuyoRojinSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.FuyoRojinSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'FuyoRojinSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoRojinSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRojinSuJu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.FuyoRojinSuJuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoRojinSuJuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRojinSuJu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.FuyoRojinSuJuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'FuyoRojinSuJu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoRojinSuJuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoOtherSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.FuyoOtherSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoOtherSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoOtherSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.FuyoOtherSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'FuyoOtherSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoOtherSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoOtherSuJu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.FuyoOtherSuJuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoOtherSuJuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoOtherSuJu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.FuyoOtherSuJuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'FuyoOtherSuJu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoOtherSuJuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenshoSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.NenshoSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.NenshoSuColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''年少扶養 人数 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property NenshoSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.NenshoSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'NenshoSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.NenshoSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenshoSuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.NenshoSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.NenshoSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''年少扶養 計上区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property NenshoSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.NenshoSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'NenshoSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.NenshoSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShogaiTokubetsuSuUchi() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''障害特別 人数（うち） のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShogaiTokubetsuSuUchi() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShogaiTokubetsuSuUchi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShogaiTokubetsuSuUchiKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''障害特別 人数（うち） 計上区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShogaiTokubetsuSuUchiKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShogaiTokubetsuSuUchiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuUchiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShogaiTokubetsuSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''障害特別 人数 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShogaiTokubetsuSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShogaiTokubetsuSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShogaiTokubetsuSuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''障害特別 計上区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShogaiTokubetsuSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShogaiTokubetsuSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiTokubetsuSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShogaiOtherSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShogaiOtherSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiOtherSuColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''障害その他 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShogaiOtherSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.ShogaiOtherSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShogaiOtherSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiOtherSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShogaiOtherSuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShogaiOtherSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiOtherSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''障害その他 計上区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShogaiOtherSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.ShogaiOtherSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShogaiOtherSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShogaiOtherSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiKyojushaSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.HiKyojushaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.HiKyojushaSuColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''非居住者 人数 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property HiKyojushaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.HiKyojushaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'HiKyojushaSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.HiKyojushaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiKyojushaSuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.HiKyojushaSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.HiKyojushaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''非居住者 計上区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property HiKyojushaSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.HiKyojushaSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'HiKyojushaSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.HiKyojushaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShakaiHokenryoUchi() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''社会保険料（うち） のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShakaiHokenryoUchi() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShakaiHokenryoUchi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShakaiHokenryoUchiKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''社会保険料（うち） 計上区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShakaiHokenryoUchiKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShakaiHokenryoUchiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoUchiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShakaiHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShakaiHokenryoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''社会保険料 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShakaiHokenryo() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.ShakaiHokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShakaiHokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShakaiHokenryoKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShakaiHokenryoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''社会保険料 計上区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property ShakaiHokenryoKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.ShakaiHokenryoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShakaiHokenryoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShakaiHokenryoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSeimeiHokenKojo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.SeimeiHokenKojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.SeimeiHokenKojoColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''生命保険料控除額 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property SeimeiHokenKojo() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.SeimeiHokenKojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'SeimeiHokenKojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.SeimeiHokenKojoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJishinHokenKojo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JishinHokenKojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JishinHokenKojoColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''地震保険料控除額 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property JishinHokenKojo() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.JishinHokenKojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JishinHokenKojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JishinHokenKojoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJutakuKariireKinTokubetsuKojo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''住宅借入金等特別控除額 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property JutakuKariireKinTokubetsuKojo() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'JutakuKariireKinTokubetsuKojo' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.JutakuKariireKinTokubetsuKojoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTekiyo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.TekiyoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''摘要 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property Tekiyo() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyGensen.TekiyoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'Tekiyo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTekiyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.TekiyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
'''<summary>
'''摘要区分 のプロパティへのアクセスを処理するクラスのプロパティです。
'''</summary>
        Public Property TekiyoKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.TekiyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'TekiyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTekiyoZenshoku1() As Object
            Get
                Return Me(Me.tableM_NkyGensen.TekiyoZenshoku1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.TekiyoZenshoku1Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
