Option Strict Off
Option Explicit On

Partial Public Class NkyShainHokenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyShainHokenRow
        Inherits Global.System.Data.DataRow
        
        Public Property SanteiNyusha() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.SanteiNyushaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiNyusha' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiNyushaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiKyuka() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiKyukaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiKyukaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiKyuka() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.SanteiKyukaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiKyuka' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiKyukaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiNenkan() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiNenkanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiNenkanColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiNenkan() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.SanteiNenkanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiNenkan' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiNenkanColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiPartTime() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiPartTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiPartTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiPartTime() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.SanteiPartTimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiPartTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiPartTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiShortTime() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiShortTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiShortTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiShortTime() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.SanteiShortTimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiShortTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiShortTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiSonota() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiSonotaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiSonotaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiSonota() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.SanteiSonotaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiSonota' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiSonotaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiSonotaComment() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiSonotaCommentColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiSonotaCommentColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiSonotaComment() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.SanteiSonotaCommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiSonotaComment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.SanteiSonotaCommentColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenSokyuMonth() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenSokyuMonthColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenSokyuMonthColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenSokyuMonth() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainHoken.GeppenSokyuMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenSokyuMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenSokyuMonthColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenAge70() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenAge70Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenAge70Column.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenAge70() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.GeppenAge70Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenAge70' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenAge70Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenMoreThanTwo() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenMoreThanTwoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenMoreThanTwo() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.GeppenMoreThanTwoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenMoreThanTwo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenShortTime() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenShortTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenShortTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenShortTime() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.GeppenShortTimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenShortTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenShortTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenShokokyu() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenShokokyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenShokokyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenShokokyu() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.GeppenShokokyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenShokokyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenShokokyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenShokokyuComment() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenShokokyuCommentColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenShokokyuCommentColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenShokokyuComment() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.GeppenShokokyuCommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenShokokyuComment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenShokokyuCommentColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenKenpoGeppen() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenKenpoGeppenColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenKenpoGeppenColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenKenpoGeppen() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.GeppenKenpoGeppenColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenKenpoGeppen' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenKenpoGeppenColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenSonota() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenSonotaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenSonotaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenSonota() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.GeppenSonotaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenSonota' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenSonotaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGeppenSonotaComment() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.GeppenSonotaCommentColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenSonotaCommentColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GeppenSonotaComment() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.GeppenSonotaCommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'GeppenSonotaComment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.GeppenSonotaCommentColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoAge70() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShoyoAge70Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoAge70Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoAge70() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.ShoyoAge70Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShoyoAge70' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoAge70Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoMoreThanTwo() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShoyoMoreThanTwoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoMoreThanTwo() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.ShoyoMoreThanTwoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShoyoMoreThanTwo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShoyoGassan() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShoyoShoyoGassanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoShoyoGassanColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShoyoGassan() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainHoken.ShoyoShoyoGassanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShoyoShoyoGassan' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoShoyoGassanColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoFirstDate() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShoyoFirstDateColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoFirstDateColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoFirstDate() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyShainHoken.ShoyoFirstDateColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShoyoFirstDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.ShoyoFirstDateColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyShainHoken.LastUpdateTimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.EndYmdColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainHoken.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKenpoShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHoken.KenpoShutokuYmdColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKenpoShutokuYmdNull()
            Me(Me.tableM_NkyShainHoken.KenpoShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
