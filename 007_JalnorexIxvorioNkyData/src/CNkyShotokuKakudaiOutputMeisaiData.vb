' Gives a typed data row named strongly by column: for each column of the owning
' C_NkyShotokuKakudaiOutputMeisai table it exposes an N-prefixed Object property and, for most
' columns, a same-named Decimal property. Both properties of a pair read and write one cell of the
' same row, found by looking up the column's name in the row's table reference, so a write through
' one is seen at once by the other. The Object form passes the stored value through untouched,
' DBNull included. The Decimal form routes reads through NullReplace.NDec and turns an
' InvalidCastException into StrongTypingException. With Option Strict Off, implicit narrowing
' conversions compile without explicit casts.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    Inherits DataSet
    
    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiRow
        Inherits DataRow
        
        ''' <summary>
        ''' Decimal view of the KyuyoShikyuHikazei7 cell. Unlike each N-prefixed Object property, no
        ''' Decimal property in this class carries DebuggerNonUserCode, so with Just My Code on the
        ''' debugger steps into these getters and setters but steps over the Object ones.
        ''' </summary>
        Public Property KyuyoShikyuHikazei7() As Decimal
            Get
                ' The Try covers only the read and the NDec conversion. A failure in looking up
                ' the column name itself is a different exception type and is not wrapped.
                Try 
                    ' The row indexer is given a column name string rather than the DataColumn
                    ' object, so each read does a name lookup in the table's Columns collection.
                    ' Renaming the column in the table breaks this lookup at run time, not at
                    ' compile time. The raw value, DBNull.Value for an empty cell, goes to
                    ' NullReplace.NDec unchanged, so that library call alone decides what a null
                    ' cell reads as.
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei7Column.ColumnName))
                Catch e As InvalidCastException
                    ' Only InvalidCastException is caught. It is rethrown as
                    ' System.Data.StrongTypingException with the original kept as InnerException,
                    ' so callers see one exception type for a bad cell while the cause stays
                    ' available. Any other exception escapes as thrown.
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei7' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                ' The setter boxes a Decimal, so it can never write DBNull. To empty the cell,
                ' assign DBNull.Value through NKyuyoShikyuHikazei7 instead. On assignment, DataRow
                ' converts the value to the column's DataType, and if the value cannot be stored
                ' there it throws ArgumentException.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei7Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Raw Object accessor over the same KyuyoShikyuHikazei8 cell that the Decimal property
        ''' below uses. The GeneratedCode attribute marks it as tool output, and DebuggerNonUserCode
        ''' makes the debugger skip it.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei8() As Object
            Get
                ' Returns exactly what the row holds with no conversion. An unset or cleared cell
                ' comes back as DBNull.Value, not Nothing, so test it with IsDBNull or against
                ' DBNull.Value before casting.
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei8Column.ColumnName)
            End Get
            Set
                ' Accepts any object, including DBNull.Value to clear the cell. Like every row
                ' write, it raises the table's ColumnChanging and ColumnChanged events and marks
                ' the row Modified once it has been committed, whichever of the pair is used.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei8Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with NKyuyoShikyuHikazei8 over one column. Reading here after the N setter stored
        ''' DBNull.Value gives NDec's result for DBNull, while the N getter still reports
        ''' DBNull.Value.
        ''' </summary>
        Public Property KyuyoShikyuHikazei8() As Decimal
            Get
                Try 
                    ' Under the default DataRowVersion, reading a row that has been Deleted throws
                    ' DeletedRowInaccessibleException from the indexer before NDec runs. That
                    ' exception is not InvalidCastException, so it is not wrapped.
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei8Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei8' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                ' Example: setting KyuyoShikyuHikazei8 = 0D stores a real zero. Afterwards
                ' NKyuyoShikyuHikazei8 returns a boxed 0, not DBNull.Value, so code that uses the
                ' N getter to tell "never entered" from "entered as zero" sees the difference only
                ' if zero is written this way.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei8Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Object accessor for KyuyoShikyuHikazei9. Use it when the null-ness of the cell matters,
        ''' since the Decimal property hides DBNull behind the NDec conversion.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei9() As Object
            Get
                ' Reads the Current version of the row, or the Proposed version while an edit
                ' begun with BeginEdit is open.
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei9Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei9Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read-convert-wrap pattern as the other Decimal properties. Only the column looked
        ''' up differs, so a change to the pattern has to be repeated in every property of this
        ''' class to keep behaviour uniform.
        ''' </summary>
        Public Property KyuyoShikyuHikazei9() As Decimal
            Get
                Try 
                    ' Reads through KyuyoShikyuHikazei9Column.ColumnName, which needs the table
                    ' reference on the row to be set. It is, for any row the table creates.
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei9Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei9' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                ' Writes during an open BeginEdit stay Proposed until EndEdit, and CancelEdit
                ' discards them. The Decimal and Object setters behave the same here.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei9Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Object accessor for KyuyoShikyuHikazei10. Values set here are not checked beyond
        ''' DataRow's conversion to the column type.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei10Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei10Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of KyuyoShikyuHikazei10.
        ''' </summary>
        Public Property KyuyoShikyuHikazei10() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei10Column.ColumnName))
                Catch e As InvalidCastException
                    ' The message literal is split with & _ only to keep the line short. The
                    ' joined text names the table and column in the same form as the other
                    ' properties, though the break falls at a different character for longer
                    ' column names.
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei10' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                ' Assigning the same Decimal again still goes through the DataRow setter, so
                ' column-change events fire even when the value is unchanged.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei10Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Raw accessor for KyuyoShikyuHikazei11.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei11Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei11Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of KyuyoShikyuHikazei11. A StrongTypingException from this getter means
        ''' NDec raised InvalidCastException for the stored value, whatever the message text says.
        ''' </summary>
        Public Property KyuyoShikyuHikazei11() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei11Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei11' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei11Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuHikazei12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei12Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei12Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of KyuyoShikyuHikazei12, the last of the twelve numbered KyuyoShikyuHikazei
        ''' columns this class exposes.
        ''' </summary>
        Public Property KyuyoShikyuHikazei12() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei12Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuHikazei12' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuHikazei12Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The ShoyoShikyuHikazei columns, numbered 1 to 12, follow with the same Object and
        ''' Decimal pairing as the KyuyoShikyuHikazei ones.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei1. The getter and setter are not symmetric: the getter
        ''' may turn DBNull into a number through NDec, while the setter can only ever store a
        ''' number.
        ''' </summary>
        Public Property ShoyoShikyuHikazei1() As Decimal
            Get
                Try 
                    ' Example: if NShoyoShikyuHikazei1 was set to DBNull.Value, this line passes
                    ' DBNull.Value to NDec. If it was set to 250D, it passes a boxed 250.
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei1' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei1Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei2.
        ''' </summary>
        Public Property ShoyoShikyuHikazei2() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei2' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei2Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei3() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei3Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei3Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei3.
        ''' </summary>
        Public Property ShoyoShikyuHikazei3() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei3' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei3Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei4Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei4Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei4.
        ''' </summary>
        Public Property ShoyoShikyuHikazei4() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei4Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei4' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei4Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei5Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei5Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei5.
        ''' </summary>
        Public Property ShoyoShikyuHikazei5() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei5Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei5' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei5Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei6Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei6Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei6.
        ''' </summary>
        Public Property ShoyoShikyuHikazei6() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei6Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei6' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei6Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei7Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei7Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei7.
        ''' </summary>
        Public Property ShoyoShikyuHikazei7() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei7Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei7' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei7Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei8() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei8Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei8Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei8.
        ''' </summary>
        Public Property ShoyoShikyuHikazei8() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei8Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei8' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei8Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei9() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei9Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei9Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei9.
        ''' </summary>
        Public Property ShoyoShikyuHikazei9() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei9Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei9' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei9Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei10Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei10Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei10.
        ''' </summary>
        Public Property ShoyoShikyuHikazei10() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei10Column.ColumnName))
                Catch e As InvalidCastException
                    ' The message again only concatenates split literals, breaking at a different
                    ' character to fit the longer column name.
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei10' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei10Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei11Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei11Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei11.
        ''' </summary>
        Public Property ShoyoShikyuHikazei11() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei11Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei11' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei11Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyuHikazei12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei12Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei12Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of ShoyoShikyuHikazei12, the last of the numbered ShoyoShikyuHikazei
        ''' columns.
        ''' </summary>
        Public Property ShoyoShikyuHikazei12() As Decimal
            Get
                Try 
                    ' Like every Decimal getter here, this one reads through the column name, so a
                    ' column missing from the table fails in the lookup before NDec is reached.
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei12Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyuHikazei12' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyuHikazei12Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The KyuyoShikyuKazei columns start here, with the same accessor pairing and the same
        ''' null handling as the Hikazei groups above.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuKazei1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of KyuyoShikyuKazei1.
        ''' </summary>
        Public Property KyuyoShikyuKazei1() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei1' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei1Column.ColumnName) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuKazei2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of KyuyoShikyuKazei2.
        ''' </summary>
        Public Property KyuyoShikyuKazei2() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyuKazei2' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Raw accessor for KyuyoShikyuKazei3. It returns DBNull.Value for an empty cell and stores
        ''' whatever object it is given.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(),  _
         CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyuKazei3() As Object
            Get
                ' No conversion is applied, so a caller wanting a number from this getter has to
                ' handle DBNull.Value itself.
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei3Column.ColumnName)
            End Get
            Set
                ' Storing DBNull.Value here empties the cell. A column that does not allow DBNull
                ' rejects that write with an exception from DataRow.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyuKazei3Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
