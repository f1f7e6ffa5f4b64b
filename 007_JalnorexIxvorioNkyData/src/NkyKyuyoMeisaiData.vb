' Gives strongly typed access to the cells of one T_NkyKyuyoMeisai row inside the
' NkyKyuyoMeisaiData DataSet. Most columns are exposed twice. An N-prefixed Object property reads
' and writes the raw cell, DBNull included. A typed property converts the raw value through NStr,
' NDec, NBool or NInt, or through CType, and turns any InvalidCastException into a
' StrongTypingException. Every accessor finds its cell by the ColumnName taken from the row's
' tableT_NkyKyuyoMeisai table, so that table object and its column properties must be in place
' before any property here is used. Option Strict forces each conversion from Object to be
' explicit.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class NkyKyuyoMeisaiData
    Inherits DataSet

    Partial Public Class T_NkyKyuyoMeisaiRow
        Inherits DataRow

        ''' <summary>
        ''' Typed string view of the FurikaeTanniKbn cell. Reading goes through NStr. An
        ''' InvalidCastException raised by the cell read or by the conversion is rethrown as a
        ''' StrongTypingException whose message says the column value is DBNull.
        ''' </summary>
        Public Property FurikaeTanniKbn() As String
            Get
                ' The Try covers only the read and the conversion. The setter has no such wrapper,
                ' so write errors surface exactly as the DataRow raises them.
                Try
                    ' The cell is looked up by its ColumnName string, not by the DataColumn
                    ' object. The property and the cell stay linked only through whatever name
                    ' tableT_NkyKyuyoMeisai reports for the column.
                    Return NStr(Me(Me.tableT_NkyKyuyoMeisai.FurikaeTanniKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    ' The caught exception is passed as the inner exception, so the underlying
                    ' conversion failure stays visible to callers and in logs.
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'FurikaeTanniKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writes straight through the DataRow indexer. The indexer converts the value to
                ' the column's DataType and can change the row's RowState. No null handling is
                ' done here.
                Me(Me.tableT_NkyKyuyoMeisai.FurikaeTanniKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over these raw accessors. The typed
        ''' properties carry no such attribute, so stepping does enter them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NZenYuukyuFurikaeZanJikan() As Object
            Get
                ' Returns the cell unconverted, so an empty cell comes back as DBNull.Value
                ' instead of raising. Compare the result with DBNull.Value before converting it.
                Return Me(Me.tableT_NkyKyuyoMeisai.ZenYuukyuFurikaeZanJikanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                ' Accepts any object, including DBNull.Value. This lets a caller empty the cell,
                ' which the Decimal setter below cannot do.
                Me(Me.tableT_NkyKyuyoMeisai.ZenYuukyuFurikaeZanJikanColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal view of the same cell. NDec receives the raw object, so the result for a DBNull
        ''' cell depends on NDec. Only an InvalidCastException is translated; any other exception
        ''' type passes through unchanged.
        ''' </summary>
        Public Property ZenYuukyuFurikaeZanJikan() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.ZenYuukyuFurikaeZanJikanColumn.ColumnName))
                Catch e As InvalidCastException
                    ' The message is split with & and a line continuation only for layout. The
                    ' joined text has the same form as the single-line messages in the other
                    ' properties.
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ZenYuukyuFurikaeZanJikan' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                ' The Decimal is boxed into the row. If the column's DataType cannot take it, the
                ' DataRow indexer throws here with its own exception, not a StrongTypingException.
                Me(Me.tableT_NkyKyuyoMeisai.ZenYuukyuFurikaeZanJikanColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NYuukyuFurikaeZanJikan() As Object
            Get
                ' Raw read of YuukyuFurikaeZanJikan. A DBNull cell is returned as is.
                Return Me(Me.tableT_NkyKyuyoMeisai.YuukyuFurikaeZanJikanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.YuukyuFurikaeZanJikanColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' When a caller must tell an empty cell from a stored value, it should test
        ''' NYuukyuFurikaeZanJikan against DBNull.Value first. This getter returns whatever NDec
        ''' makes of an empty cell.
        ''' </summary>
        Public Property YuukyuFurikaeZanJikan() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.YuukyuFurikaeZanJikanColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'YuukyuFurikaeZanJikan' の値は DBNull です" & _
                            "。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisai.YuukyuFurikaeZanJikanColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NComment() As Object
            Get
                ' Raw Comment cell. Use this to find out whether a comment was ever stored.
                Return Me(Me.tableT_NkyKyuyoMeisai.CommentColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.CommentColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of Comment through NStr. The setter stores the string as given, so an empty
        ''' string and DBNull stay distinct in the row, whatever NStr makes of either.
        ''' </summary>
        Public Property Comment() As String
            Get
                Try
                    Return NStr(Me(Me.tableT_NkyKyuyoMeisai.CommentColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'Comment' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Storing Comment does not touch LastUpdateUserID or LastUpdateTime. The caller
                ' writes those separately.
                Me(Me.tableT_NkyKyuyoMeisai.CommentColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJidoTaishogaiFlg() As Object
            Get
                ' Raw JidoTaishogaiFlg cell. It can hold DBNull, which the Boolean property cannot
                ' express.
                Return Me(Me.tableT_NkyKyuyoMeisai.JidoTaishogaiFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.JidoTaishogaiFlgColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean view read through NBool. Use NJidoTaishogaiFlg when an unset flag must be told
        ''' apart from False.
        ''' </summary>
        Public Property JidoTaishogaiFlg() As Boolean
            Get
                Try
                    Return NBool(Me(Me.tableT_NkyKyuyoMeisai.JidoTaishogaiFlgColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'JidoTaishogaiFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                ' Stores a real Boolean, so the cell stays non-null until something writes
                ' DBNull.Value through NJidoTaishogaiFlg.
                Me(Me.tableT_NkyKyuyoMeisai.JidoTaishogaiFlgColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLockFlg() As Object
            Get
                ' Raw LockFlg cell, with DBNull passed through unchanged.
                Return Me(Me.tableT_NkyKyuyoMeisai.LockFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.LockFlgColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' LockFlg follows the same Boolean pattern as JidoTaishogaiFlg, with the same limit that
        ''' an empty cell cannot be reported as such.
        ''' </summary>
        Public Property LockFlg() As Boolean
            Get
                Try
                    Return NBool(Me(Me.tableT_NkyKyuyoMeisai.LockFlgColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'LockFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyKyuyoMeisai.LockFlgColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NMeisaiMakingKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.MeisaiMakingKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.MeisaiMakingKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' MeisaiMakingKbn is Boolean. FurikaeTanniKbn and KaniYoshikiKbn are strings. Each type
        ''' follows from the getter's NBool or NStr call and the setter's parameter, so callers must
        ''' assign True or False here, not a code string.
        ''' </summary>
        Public Property MeisaiMakingKbn() As Boolean
            Get
                Try
                    Return NBool(Me(Me.tableT_NkyKyuyoMeisai.MeisaiMakingKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'MeisaiMakingKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyKyuyoMeisai.MeisaiMakingKbnColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKaniYoshikiKbn() As Object
            Get
                ' Raw KaniYoshikiKbn cell. Assign DBNull.Value here to clear the code.
                Return Me(Me.tableT_NkyKyuyoMeisai.KaniYoshikiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KaniYoshikiKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String code read through NStr. Its conversion errors surface as StrongTypingException,
        ''' the same as for FurikaeTanniKbn.
        ''' </summary>
        Public Property KaniYoshikiKbn() As String
            Get
                Try
                    Return NStr(Me(Me.tableT_NkyKyuyoMeisai.KaniYoshikiKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KaniYoshikiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisai.KaniYoshikiKbnColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoMeisaiYobiFieldBit() As Object
            Get
                ' The spare fields from here on come in six typed variants: Bit, Int, Decimal,
                ' Char, Vachar and Datetime. Each has its own raw Object accessor like this one.
                Return Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldBitColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean spare field read through NBool.
        ''' </summary>
        Public Property KyuyoMeisaiYobiFieldBit() As Boolean
            Get
                Try
                    Return NBool(Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldBitColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KyuyoMeisaiYobiFieldBit' の値は DBNull です" & _
                            "。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoMeisaiYobiFieldInt() As Object
            Get
                ' Raw spare integer cell. Read it through here when DBNull must be detected.
                Return Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldIntColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' NInt converts the raw value to Integer. Only an InvalidCastException is remapped; any
        ''' other exception type raised by NInt reaches the caller unchanged.
        ''' </summary>
        Public Property KyuyoMeisaiYobiFieldInt() As Integer
            Get
                Try
                    Return NInt(Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldIntColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KyuyoMeisaiYobiFieldInt' の値は DBNull です" & _
                            "。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Integer widens to Object without an explicit conversion, even under Option
                ' Strict, so the setter needs no CType.
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoMeisaiYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDecimalColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Spare Decimal field, using the same NDec path and error mapping as the other Decimal
        ''' columns.
        ''' </summary>
        Public Property KyuyoMeisaiYobiFieldDecimal() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDecimalColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KyuyoMeisaiYobiFieldDecimal' の値は DBN" & _
                            "ull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoMeisaiYobiFieldChar() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldCharColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Char and Vachar both map to String through NStr. The two getters differ only in the
        ''' column they address.
        ''' </summary>
        Public Property KyuyoMeisaiYobiFieldChar() As String
            Get
                Try
                    Return NStr(Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldCharColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KyuyoMeisaiYobiFieldChar' の値は DBNull で" & _
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoMeisaiYobiFieldVachar() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldVacharColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The spelling Vachar is part of the column property name on the table. The string must
        ''' match it exactly, or the lookup fails at run time.
        ''' </summary>
        Public Property KyuyoMeisaiYobiFieldVachar() As String
            Get
                Try
                    Return NStr(Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldVacharColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KyuyoMeisaiYobiFieldVachar' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyuyoMeisaiYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDatetimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The Datetime spare field uses CType rather than a NullReplace helper. CType on
        ''' DBNull.Value throws InvalidCastException, so an empty cell always ends in the
        ''' StrongTypingException below. The same empty cell read through
        ''' NKyuyoMeisaiYobiFieldDatetime returns DBNull.Value.
        ''' </summary>
        Public Property KyuyoMeisaiYobiFieldDatetime() As Date
            Get
                Try
                    ' CType to Date accepts a boxed Date, and it also parses a string using
                    ' current culture rules. A cell whose text cannot be parsed throws the same
                    ' InvalidCastException as an empty one.
                    Return CType(Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDatetimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KyuyoMeisaiYobiFieldDatetime' の値は DBNu" & _
                            "ll です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyKyuyoMeisai.KyuyoMeisaiYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRowVersion() As Object
            Get
                ' Raw RowVersion cell.
                Return Me(Me.tableT_NkyKyuyoMeisai.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Byte array view. CType from Object to Byte() is a reference conversion, so DBNull or any
        ''' value that is not a byte array throws InvalidCastException and is rethrown as
        ''' StrongTypingException.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableT_NkyKyuyoMeisai.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableT_NkyKyuyoMeisai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateUserID() As Object
            Get
                ' Raw LastUpdateUserID cell.
                Return Me(Me.tableT_NkyKyuyoMeisai.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String view through NStr. Nothing here checks the value against LastUpdateTime.
        ''' </summary>
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return NStr(Me(Me.tableT_NkyKyuyoMeisai.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' LastUpdateTime uses CType like the Datetime spare field, so an unset timestamp throws
        ''' rather than returning a default Date.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableT_NkyKyuyoMeisai.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' The setter does not stamp the time itself. The caller supplies the value and
                ' writes LastUpdateUserID separately, so the two stay consistent only through the
                ' caller's order of writes.
                Me(Me.tableT_NkyKyuyoMeisai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGetsujiGenzeimaeRuikei() As Object
            Get
                ' Raw GetsujiGenzeimaeRuikei cell.
                Return Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeRuikeiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeRuikeiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The five Getsuji Decimal columns from here to the end are independent cells. No property
        ''' here derives one from another. For example, setting GetsujiGenzeiGaku leaves
        ''' GetsujiGenzeiZan untouched, so any relation between them must be kept by the caller.
        ''' </summary>
        Public Property GetsujiGenzeimaeRuikei() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeRuikeiColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'GetsujiGenzeimaeRuikei' の値は DBNull です" & _
                            "。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeRuikeiColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGetsujiGenzeimaeKojoZan() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeKojoZanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeKojoZanColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' GetsujiGenzeimaeKojoZan follows the same NDec path. An InvalidCastException from it
        ''' becomes a StrongTypingException naming this column.
        ''' </summary>
        Public Property GetsujiGenzeimaeKojoZan() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeKojoZanColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'GetsujiGenzeimaeKojoZan' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeKojoZanColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGetsujiGenzeimaeShotokuzei() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeShotokuzeiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeShotokuzeiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal view through NDec, with the same error mapping as the columns above.
        ''' </summary>
        Public Property GetsujiGenzeimaeShotokuzei() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeShotokuzeiColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'GetsujiGenzeimaeShotokuzei' の値は DBNu" & _
                            "ll です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeimaeShotokuzeiColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGetsujiGenzeiGaku() As Object
            Get
                ' Raw GetsujiGenzeiGaku cell. Use it to store DBNull.Value when the amount is to
                ' be left empty.
                Return Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiGakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiGakuColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads through NDec. An empty cell gives whatever NDec returns for DBNull, not an
        ''' exception raised here.
        ''' </summary>
        Public Property GetsujiGenzeiGaku() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiGakuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'GetsujiGenzeiGaku' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiGakuColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGetsujiGenzeiZan() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiZanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiZanColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Last Getsuji column, GetsujiGenzeiZan. Writing it through the setter below changes only
        ''' this one cell of the row.
        ''' </summary>
        Public Property GetsujiGenzeiZan() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiZanColumn.ColumnName))
                Catch e As InvalidCastException
                    ' The column name in the message is literal text. Renaming the column leaves
                    ' this message naming the old one.
                    Throw New StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'GetsujiGenzeiZan' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisai.GetsujiGenzeiZanColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
