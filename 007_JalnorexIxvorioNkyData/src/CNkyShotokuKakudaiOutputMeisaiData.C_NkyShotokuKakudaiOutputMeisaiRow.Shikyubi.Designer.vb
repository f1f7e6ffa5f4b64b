Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuKazei12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei12Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyuKazei12() As Decimal
            Get
                Try 
                    Return CType(NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei12Column.ColumnName)),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei12' の値" & _
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei12Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi1Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi1' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi2Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi2' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi3() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi3Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi3Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi3' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi4Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi4Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi4' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi5Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi5Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi5' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi6Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi6() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi6Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi6' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi7Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi7() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi7Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi7' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi7Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi8() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi8Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi8() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi8Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi8' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi8Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi9() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi9Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi9() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi9Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi9' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi9Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi10Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi10() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi10Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi10' の値は DB"& _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi10Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi11Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi11() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi11Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi11' の値は D"& _
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi11Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyubi12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi12Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyubi12() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi12Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyubi12' の値は D"& _
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyubi12Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi1Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi1' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi2Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi2' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi3() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi3Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi3Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi3' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi4Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi4Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi4' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi5Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi5Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi5' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi6Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi6() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi6Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi6' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi7Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi7() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi7Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi7' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi7Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi8() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi8Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyubi8() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi8Column.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi8' の値は DBN"& _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi8Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyubi9() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi9Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi9Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
