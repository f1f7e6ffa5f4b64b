Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library


Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    Inherits Global.System.Data.DataSet

    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiRow
        Inherits Global.System.Data.DataRow


        Public Property KyuyoShikyuKazei3() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei3' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei3Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei4Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei4() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei4' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei4Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei5Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei5() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei5' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei5Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei6Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei6() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei6' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei6Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei7Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei7Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei7() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei7' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei7Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei8() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei8Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei8Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei8() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei8' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei8Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei9() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei9Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei9Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei9() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei9' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei9Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei10Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei10Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei10() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei10' の値は DBN" & _
                            "ull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei10Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei11Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei11Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei11() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei11' の値は DBN" & _
                            "ull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei11Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoShikyuKazei12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei12Column.ColumnName) = value
            End Set
        End Property
        Public Property KyuyoShikyuKazei12() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei12' の値は DBN" & _
                            "ull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei12Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei1Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei1() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei1' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei1Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei2Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei2() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei2' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei2Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei3() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei3Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei3() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei3' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei3Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei4Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei4() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei4' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei4Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei5Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei5() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei5' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei5Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei6Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei6() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei6' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei6Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei7Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei7Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei7() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei7' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei7Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei8() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei8Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei8Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei8() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei8' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei8Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei9() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei9Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei9Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei9() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei9' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei9Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei10Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei10Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei10() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei10' の値は DBNu" & _
                            "ll です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei10Column.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoShikyuKazei11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei11Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei11Column.ColumnName) = value
            End Set
        End Property
        Public Property ShoyoShikyuKazei11() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuKazei11' の値は DBNu" & _
                            "ll です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuKazei11Column.ColumnName) = value
            End Set
        End Property

    End Class

End Class
