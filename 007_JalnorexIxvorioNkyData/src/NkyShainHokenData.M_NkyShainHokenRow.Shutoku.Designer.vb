Option Strict Off
Option Explicit On

Partial Public Class NkyShainHokenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyShainHokenRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoSoshitsuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KenpoSoshitsuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KenpoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoSoshitsuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KenpoSoshitsuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KenpoSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KenpoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoCode() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KenpoCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KenpoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.KenpoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KenpoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KenpoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKaigoShutokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KaigoShutokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KaigoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KaigoShutokuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KaigoShutokuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KaigoShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KaigoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKaigoSoshitsuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KaigoSoshitsuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KaigoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KaigoSoshitsuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KaigoSoshitsuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KaigoSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KaigoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKounenShutokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KounenShutokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KounenShutokuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KounenShutokuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KounenShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKounenSoshitsuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KounenSoshitsuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KounenSoshitsuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KounenSoshitsuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KounenSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKounenCode1() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KounenCode1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenCode1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KounenCode1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.KounenCode1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KounenCode1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenCode1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKounenCode2() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KounenCode2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenCode2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KounenCode2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.KounenCode2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KounenCode2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KounenCode2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKikinShutokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KikinShutokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KikinShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KikinShutokuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KikinShutokuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KikinShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KikinShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKikinSoshitsuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KikinSoshitsuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KikinSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KikinSoshitsuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KikinSoshitsuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KikinSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KikinSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKikinKanyushaCode() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KikinKanyushaCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KikinKanyushaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KikinKanyushaCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.KikinKanyushaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KikinKanyushaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KikinKanyushaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouShutokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KoyouShutokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouShutokuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KoyouShutokuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KoyouShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouSoshitsuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KoyouSoshitsuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouSoshitsuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KoyouSoshitsuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KoyouSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouHihokenshaCode1() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouHihokenshaCode1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KoyouHihokenshaCode1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouHihokenshaCode2() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouHihokenshaCode2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KoyouHihokenshaCode2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouHihokenshaCode3() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode3Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouHihokenshaCode3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KoyouHihokenshaCode3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KoyouHihokenshaCode3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakushokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.YakushokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.YakushokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakushokuKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.YakushokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'YakushokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.YakushokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRousaiTaishoshaKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.RousaiTaishoshaKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.RousaiTaishoshaKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RousaiTaishoshaKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.RousaiTaishoshaKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'RousaiTaishoshaKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.RousaiTaishoshaKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShutokuAge70() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShutokuAge70Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuAge70Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShutokuAge70() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.ShutokuAge70Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShutokuAge70' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuAge70Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShutokuMoreThanTwo() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShutokuMoreThanTwoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShutokuMoreThanTwo() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.ShutokuMoreThanTwoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShutokuMoreThanTwo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShutokuKeizoku() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShutokuKeizokuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuKeizokuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShutokuKeizoku() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.ShutokuKeizokuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShutokuKeizoku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuKeizokuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShutokuSonota() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShutokuSonotaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuSonotaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShutokuSonota() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.ShutokuSonotaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShutokuSonota' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuSonotaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShutokuSonotaComment() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShutokuSonotaCommentColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuSonotaCommentColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShutokuSonotaComment() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.ShutokuSonotaCommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShutokuSonotaComment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuSonotaCommentColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShutokuAddress() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShutokuAddressColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShutokuAddressColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
