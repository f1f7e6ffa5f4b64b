Option Strict Off
Option Explicit On

Partial Public Class NkyKyuyoMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyKyuyoMeisaiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyosu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.FuyosuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.FuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Fuyosu() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.FuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'Fuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.FuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyosuChoseiKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyosuChoseiKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'FuyosuChoseiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChoseiMaeFuyosu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ChoseiMaeFuyosuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ChoseiMaeFuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChoseiMaeFuyosu() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.ChoseiMaeFuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ChoseiMaeFuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ChoseiMaeFuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyosuChoseiNeedKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyosuChoseiNeedKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'FuyosuChoseiNeedKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShahoKei() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ShahoKeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShahoKeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShahoKei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.ShahoKeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ShahoKei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShahoKeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoGokei() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KojoGokeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KojoGokeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojoGokei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.KojoGokeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KojoGokei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KojoGokeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChosei() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ChoseiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ChoseiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Chosei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.ChoseiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'Chosei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ChoseiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoSokei() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KojoSokeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KojoSokeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojoSokei() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.KojoSokeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KojoSokei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KojoSokeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSashihikiShikyu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.SashihikiShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.SashihikiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SashihikiShikyu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.SashihikiShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'SashihikiShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.SashihikiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenTotalShikyu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.NenTotalShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.NenTotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NenTotalShikyu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.NenTotalShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'NenTotalShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.NenTotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKinsenShiharai() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KinsenShiharaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KinsenShiharaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KinsenShiharai() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.KinsenShiharaiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KinsenShiharai' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KinsenShiharaiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGenbutsuShiharai() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.GenbutsuShiharaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.GenbutsuShiharaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GenbutsuShiharai() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.GenbutsuShiharaiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'GenbutsuShiharai' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.GenbutsuShiharaiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoteikyuHendouKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KoteikyuHendouKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoteikyuHendouKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoteikyuHendouKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.KoteikyuHendouKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KoteikyuHendouKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoteikyuHendouKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoteiRoudouJikan() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouJikanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ShoteiRoudouJikan' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoteiRoudouNissu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoteiRoudouNissu() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouNissuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ShoteiRoudouNissu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukiShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukiShoteiRoudouJikan() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouJikanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'TsukiShoteiRoudouJikan' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukiShoteiRoudouNissu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouNissuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukiShoteiRoudouNissu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouNissuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'TsukiShoteiRoudouNissu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TsukiShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJikanTanka() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.JikanTankaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JikanTankaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JikanTanka() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.JikanTankaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'JikanTanka' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JikanTankaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenZenWarimashiRitsu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ZenZenWarimashiRitsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ZenZenWarimashiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZenZenWarimashiRitsu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.ZenZenWarimashiRitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ZenZenWarimashiRitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ZenZenWarimashiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenWarimashiRitsu1() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ZenWarimashiRitsu1Column.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ZenWarimashiRitsu1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ZenWarimashiRitsu1() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.ZenWarimashiRitsu1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ZenWarimashiRitsu1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ZenWarimashiRitsu1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NWarimashiRitsu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.WarimashiRitsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.WarimashiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property WarimashiRitsu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.WarimashiRitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'WarimashiRitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.WarimashiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJikanKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.JikanKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JikanKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JikanKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.JikanKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'JikanKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JikanKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFurikaeTanniKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.FurikaeTanniKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.FurikaeTanniKbnColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
