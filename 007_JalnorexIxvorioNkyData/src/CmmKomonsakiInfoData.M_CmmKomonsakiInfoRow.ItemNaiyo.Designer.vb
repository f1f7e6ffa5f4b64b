Option Strict Off
Option Explicit On

Partial Public Class CmmKomonsakiInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_CmmKomonsakiInfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemName2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemName2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemName2() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemName2Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemName2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemNaiyo2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemNaiyo2() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo2Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemNaiyo2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemName3() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemName3Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemName3() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemName3Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemName3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemNaiyo3() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo3Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemNaiyo3() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo3Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemNaiyo3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemName4() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemName4Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemName4() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemName4Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemName4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemNaiyo4() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo4Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemNaiyo4() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo4Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemNaiyo4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemName5() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemName5Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemName5() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemName5Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemName5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemNaiyo5() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo5Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemNaiyo5() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo5Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemNaiyo5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemName6() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemName6Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemName6() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemName6Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemName6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemNaiyo6() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo6Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemNaiyo6() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo6Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemNaiyo6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNewYearsDayAddress1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NewYearsDayAddress1() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress1Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'NewYearsDayAddress1' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNewYearsDayAddress2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NewYearsDayAddress2() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress2Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'NewYearsDayAddress2' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.NewYearsDayAddress2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShinkokushoShuruiKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoShuruiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoShuruiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShinkokushoShuruiKbn() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoShuruiKbnColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShinkokushoShuruiKbn' の値は DBNull です。" & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoShuruiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAoiroSpecialKojoKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.AoiroSpecialKojoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AoiroSpecialKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property AoiroSpecialKojoKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.AoiroSpecialKojoKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'AoiroSpecialKojoKbn' の値は DBNull で" & _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AoiroSpecialKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.BirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.BirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSeibetsu() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.SeibetsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.SeibetsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Seibetsu() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.SeibetsuColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Seibetsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.SeibetsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSetainushiName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.SetainushiNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.SetainushiNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SetainushiName() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.SetainushiNameColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'SetainushiName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.SetainushiNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsudukigara() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TsudukigaraColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TsudukigaraColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Tsudukigara() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TsudukigaraColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Tsudukigara' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TsudukigaraColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanyuGroupName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KanyuGroupNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KanyuGroupNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanyuGroupName() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.KanyuGroupNameColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KanyuGroupName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KanyuGroupNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShinkokushoSofuKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoSofuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoSofuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShinkokushoSofuKbn() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoSofuKbnColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShinkokushoSofuKbn' の値は DBNull です" & _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShinkokushoSofuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeirishiho30Jo() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho30JoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho30JoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Zeirishiho30Jo() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho30JoColumn.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Zeirishiho30Jo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho30JoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeirishiho33Jo2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho33Jo2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho33Jo2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property Zeirishiho33Jo2() As Boolean
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho33Jo2Column.ColumnName)),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Zeirishiho33Jo2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Zeirishiho33Jo2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikibetsuNumber() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShikibetsuNumberColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShikibetsuNumberColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShikibetsuNumber() As String
            Get
                Try 
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShikibetsuNumberColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShikibetsuNumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShikibetsuNumberColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
