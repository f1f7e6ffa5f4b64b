Option Strict Off
Option Explicit On

Partial Public Class CmmKomonsakiInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_CmmKomonsakiInfoRow
        Inherits Global.System.Data.DataRow
        
        Public Property TodofukenZeiJimushoCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TodofukenZeiJimushoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTodofukenZeiJimushoName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TodofukenZeiJimushoName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TodofukenZeiJimushoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikuchosonYakubaCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShikuchosonYakubaCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShikuchosonYakubaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikuchosonYakubaName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShikuchosonYakubaName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShikuchosonYakubaName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonYakubaNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAoiroShinkokuKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.AoiroShinkokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AoiroShinkokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property AoiroShinkokuKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.AoiroShinkokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'AoiroShinkokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AoiroShinkokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChushoKigyoKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ChushoKigyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ChushoKigyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChushoKigyoKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.ChushoKigyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ChushoKigyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ChushoKigyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKazeiKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KazeiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KazeiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KazeiKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.KazeiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KazeiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KazeiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShohizeiShoriHoho() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShohizeiShoriHohoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShohizeiShoriHohoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShohizeiShoriHoho() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShohizeiShoriHohoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShohizeiShoriHoho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShohizeiShoriHohoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShirekojoAnbunKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShirekojoAnbunKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShirekojoAnbunKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShirekojoAnbunKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.ShirekojoAnbunKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShirekojoAnbunKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShirekojoAnbunKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShohizeigakuHasuShori() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShohizeigakuHasuShoriColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShohizeigakuHasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShohizeigakuHasuShori() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShohizeigakuHasuShoriColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShohizeigakuHasuShori' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShohizeigakuHasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyobunruiKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyobunruiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyobunruiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyobunruiKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.JigyobunruiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyobunruiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyobunruiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoKbn1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoKbn1() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoKbn1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoName1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoName1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoName1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.JigyoName1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoName1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoKbn2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoKbn2() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoKbn2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoName2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoName2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoName2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.JigyoName2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoName2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoKbn3() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn3Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoKbn3() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoKbn3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoName3() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoName3Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoName3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.JigyoName3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoName3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoKbn4() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn4Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoKbn4() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoKbn4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoName4() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoName4Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoName4() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.JigyoName4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoName4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoKbn5() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn5Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoKbn5() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoKbn5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoKbn5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoName5() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoName5Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoName5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.JigyoName5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoName5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoName5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemName1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemName1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemName1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemName1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemName1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemName1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NItemNaiyo1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ItemNaiyo1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ItemNaiyo1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ItemNaiyo1Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
