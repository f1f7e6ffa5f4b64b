Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Const.NkyFixedData
Imports Jalnorex.Ixvorio.Nky.Const.Kbn

Partial Public Class NkyShainHokenData
    Inherits Global.System.Data.DataSet

    Partial Public Class M_NkyShainHokenRow
        Inherits Global.System.Data.DataRow

        Public Property ShutokuAddress() As String
            Get
                Try
                    Return NStr(Me(Me.tableM_NkyShainHoken.ShutokuAddressColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShutokuAddress' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainHoken.ShutokuAddressColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NShutokuAddressComment() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.ShutokuAddressCommentColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.ShutokuAddressCommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShutokuAddressComment() As String
            Get
                Try
                    Return NStr(Me(Me.tableM_NkyShainHoken.ShutokuAddressCommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'ShutokuAddressComment' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainHoken.ShutokuAddressCommentColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSoshitsuTaishoku() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuTaishokuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuTaishokuColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuTaishoku() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuTaishokuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuTaishoku' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuTaishokuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuTaishokuDate() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuTaishokuDateColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuTaishokuDateColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuTaishokuDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainHoken.SoshitsuTaishokuDateColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuTaishokuDate' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainHoken.SoshitsuTaishokuDateColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuShibo() As Object
            Get
                Return Me(tableM_NkyShainHoken.SoshitsuShiboColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(tableM_NkyShainHoken.SoshitsuShiboColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuShibo() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuShiboColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuShibo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuShiboColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSoshitsuShiboDate() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuShiboDateColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuShiboDateColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuShiboDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainHoken.SoshitsuShiboDateColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuShiboDate' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainHoken.SoshitsuShiboDateColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuAge75() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuAge75Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuAge75Column.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuAge75() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuAge75Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuAge75' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuAge75Column.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSoshitsuShogai() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuShogaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuShogaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuShogai() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuShogaiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuShogai' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuShogaiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuShakaiHosho() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuShakaiHoshoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuShakaiHoshoColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuShakaiHosho() As Integer
            Get
                Try
                    Return NInt(Me(Me.tableM_NkyShainHoken.SoshitsuShakaiHoshoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuShakaiHosho' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainHoken.SoshitsuShakaiHoshoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSoshitsuMoreThanTwo() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuMoreThanTwoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuMoreThanTwo() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuMoreThanTwoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuMoreThanTwo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuKeizoku() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuKeizokuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuKeizokuColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuKeizoku() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuKeizokuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuKeizoku' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuKeizokuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuSonota() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuSonotaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuSonotaColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuSonota() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuSonotaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuSonota' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuSonotaColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSoshitsuSonotaComment() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuSonotaCommentColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuSonotaCommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuSonotaComment() As String
            Get
                Try
                    Return NStr(Me(Me.tableM_NkyShainHoken.SoshitsuSonotaCommentColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuSonotaComment' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainHoken.SoshitsuSonotaCommentColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuKaishuTempu() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuKaishuTempuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuKaishuTempuColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuKaishuTempu() As Integer
            Get
                Try
                    Return NInt(Me(Me.tableM_NkyShainHoken.SoshitsuKaishuTempuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuKaishuTempu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainHoken.SoshitsuKaishuTempuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuKaishuFuno() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuKaishuFunoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuKaishuFunoColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuKaishuFuno() As Integer
            Get
                Try
                    Return NInt(Me(Me.tableM_NkyShainHoken.SoshitsuKaishuFunoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuKaishuFuno' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainHoken.SoshitsuKaishuFunoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSoshitsuKaishuMesshitsu() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuKaishuMesshitsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuKaishuMesshitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuKaishuMesshitsu() As Integer
            Get
                Try
                    Return NInt(Me(Me.tableM_NkyShainHoken.SoshitsuKaishuMesshitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuKaishuMesshitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainHoken.SoshitsuKaishuMesshitsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSoshitsuAge70() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuAge70Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuAge70Column.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuAge70() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SoshitsuAge70Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuAge70' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SoshitsuAge70Column.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSoshitsuFugaitoDate() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SoshitsuFugaitoDateColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SoshitsuFugaitoDateColumn.ColumnName) = value
            End Set
        End Property

        Public Property SoshitsuFugaitoDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainHoken.SoshitsuFugaitoDateColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SoshitsuFugaitoDate' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainHoken.SoshitsuFugaitoDateColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSanteiSokyuMonth() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiSokyuMonthColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SanteiSokyuMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property SanteiSokyuMonth() As Integer
            Get
                Try
                    Return NInt(Me(Me.tableM_NkyShainHoken.SanteiSokyuMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiSokyuMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainHoken.SanteiSokyuMonthColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSanteiAge70() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiAge70Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SanteiAge70Column.ColumnName) = value
            End Set
        End Property

        Public Property SanteiAge70() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SanteiAge70Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiAge70' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SanteiAge70Column.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NSanteiSanteiMonth() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiSanteiMonthColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SanteiSanteiMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property SanteiSanteiMonth() As Integer
            Get
                Try
                    Return NInt(Me(Me.tableM_NkyShainHoken.SanteiSanteiMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiSanteiMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainHoken.SanteiSanteiMonthColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSanteiMoreThanTwo() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiMoreThanTwoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SanteiMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property

        Public Property SanteiMoreThanTwo() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SanteiMoreThanTwoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiMoreThanTwo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SanteiMoreThanTwoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSanteiGeppenYotei() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiGeppenYoteiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SanteiGeppenYoteiColumn.ColumnName) = value
            End Set
        End Property

        Public Property SanteiGeppenYotei() As Boolean
            Get
                Try
                    Return NBool(Me(tableM_NkyShainHoken.SanteiGeppenYoteiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'SanteiGeppenYotei' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(tableM_NkyShainHoken.SanteiGeppenYoteiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSanteiNyusha() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.SanteiNyushaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainHoken.SanteiNyushaColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
