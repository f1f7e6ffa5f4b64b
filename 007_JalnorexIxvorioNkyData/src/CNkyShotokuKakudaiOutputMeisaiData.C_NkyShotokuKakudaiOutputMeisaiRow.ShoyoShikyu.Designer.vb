Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiRow
        Inherits Global.System.Data.DataRow
        
        '''<summary>
        '''給与支給金額11
        '''</summary>
        Public Property KyuyoShikyu11() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu11' の値は DBNull" & _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu11Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給金額12
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu12Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu12Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給金額12
        '''</summary>
        Public Property KyuyoShikyu12() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu12' の値は DBNull" & _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu12Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu1Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu1() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu1' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu1Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu2Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu2() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu2' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu2Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu3() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu3Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu3Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu3() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu3' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu3Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu4Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu4Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu4() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu4' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu4Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu5Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu5Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu5() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu5' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu5Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu6Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu6Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu6() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu6' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu6Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu7Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu7Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu7() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu7' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu7Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu8() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu8Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu8Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu8() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu8' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu8Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu9() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu9Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu9Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu9() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu9' の値は DBNul" & _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu9Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu10Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu10Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu10() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu10' の値は DBNu" & _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu10Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu11Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu11Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu11() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu11' の値は DBNu" & _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu11Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu12Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu12Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''所得
        '''</summary>
        Public Property ShoyoShikyu12() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyu12' の値は DBNu" & _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyu12Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''前年社員コード
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZennenShainCode() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ZennenShainCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ZennenShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''前年社員コード
        '''</summary>
        Public Property ZennenShainCode() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ZennenShainCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ZennenShainCode' の値は DBNu" & _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ZennenShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税1
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei1Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税1
        '''</summary>
        Public Property KyuyoShikyuHikazei1() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei1' の値は" & _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei1Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税2
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei2Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税2
        '''</summary>
        Public Property KyuyoShikyuHikazei2() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei2' の値は" & _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei2Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税3
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei3() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei3Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei3Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税3
        '''</summary>
        Public Property KyuyoShikyuHikazei3() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei3' の値は" & _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei3Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税4
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei4Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei4Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税4
        '''</summary>
        Public Property KyuyoShikyuHikazei4() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei4' の値は" & _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei4Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税5
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei5Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei5Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税5
        '''</summary>
        Public Property KyuyoShikyuHikazei5() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei5' の値は" & _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei5Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税6
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei6Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei6Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税6
        '''</summary>
        Public Property KyuyoShikyuHikazei6() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei6' の値は" & _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei6Column.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''給与支給日非課税7
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei7Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei7Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
