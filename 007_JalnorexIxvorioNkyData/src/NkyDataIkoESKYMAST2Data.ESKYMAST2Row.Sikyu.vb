' Adds typed accessors to the ESKYMAST2 row for a run of columns (SIKYU3 through SIKYU12, YUKYU
' and the others down to LastUpdateTime), plus null helpers for six more columns. Most of these
' columns get a pair of properties. The one with an N prefix reads and writes the raw cell as
' Object, so DBNull.Value passes through untouched. The plain one returns a String built by NStr,
' or a Byte() or Date built by CType, and rewraps any InvalidCastException as a
' StrongTypingException. Every member reaches its cell by the column's ColumnName, taken from the
' table object in tableESKYMAST2, so that field must already refer to the table holding these
' columns; the Is...Null and Set...Null methods test for and write DBNull directly.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits Global.System.Data.DataSet

    Partial Public Class ESKYMAST2Row
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' String view of the SIKYU3 cell. The getter hands the raw Object to NStr and returns its
        ''' result. The setter stores the String unchanged and leaves any conversion to the column's
        ''' DataType to the DataRow.
        ''' </summary>
        Public Property SIKYU3() As String
            Get
                ' Only InvalidCastException is caught and rewrapped. Anything else, such as an
                ' ArgumentException for a column name the table does not contain, reaches the
                ' caller unchanged.
                Try
                    ' Me(name) goes through DataRow.Item(String), which looks the name up in the
                    ' table's column collection on every call. Taking the name from SIKYU3Column
                    ' rather than from a literal keeps the lookup right if the column is renamed.
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    ' The message says the value cannot be retrieved because it is DBNull,
                    ' whatever the actual cause. The caught exception is kept as InnerException,
                    ' so the conversion that really failed can still be inspected.
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The DataRow indexer converts the String to the column's DataType and throws
                ' ArgumentException if it cannot. On a row already added to the table and not in
                ' an edit, the assignment also moves RowState from Unchanged to Modified.
                Me(Me.tableESKYMAST2.SIKYU3Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw counterpart of SIKYU4. The getter returns the cell exactly as stored, DBNull.Value
        ''' included, with no NStr call and no exception wrapping, so it shows whether the cell
        ''' actually holds DBNull.
        ''' </summary>
        Public Property NSIKYU4() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                ' Any Object is accepted here. Assigning DBNull.Value clears the cell, and other
                ' values are converted or rejected by the DataRow exactly as in the String setter.
                Me(Me.tableESKYMAST2.SIKYU4Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' This property and NSIKYU4 both resolve to SIKYU4Column, so one cell lies behind the
        ''' pair, and a write through either is seen at once through the other.
        ''' </summary>
        Public Property SIKYU4() As String
            Get
                Try
                    ' How a DBNull or non-string cell reads is decided entirely by NStr. This
                    ' getter adds only the exception wrapping around that call.
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU4Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Because this value has not passed through NStr, a caller can test it directly, for
        ''' example with IsDBNull(row.NSIKYU5), before deciding whether to read SIKYU5.
        ''' </summary>
        Public Property NSIKYU5() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU5Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU5() As String
            Get
                Try
                    ' Worked case on a String column: after row.SIKYU5 = "12", this line passes
                    ' the stored Object "12" to NStr, while row.NSIKYU5 returns that same stored
                    ' Object with no conversion.
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU5Column.ColumnName) = value
            End Set
        End Property

        Public Property NSIKYU6() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU6Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU6() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU6Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes go straight through the indexer, so this property never raises
        ''' StrongTypingException. Only the column lookup, or the DataRow's own type check on a set,
        ''' can fail.
        ''' </summary>
        Public Property NSIKYU7() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU7Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU7Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Between BeginEdit and EndEdit the indexer reads the proposed value. This getter and
        ''' NSIKYU7 therefore both see a pending write made through either one before it is
        ''' committed.
        ''' </summary>
        Public Property SIKYU7() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU7Column.ColumnName) = value
            End Set
        End Property

        Public Property NSIKYU8() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU8Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU8Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU8() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU8Column.ColumnName) = value
            End Set
        End Property

        Public Property NSIKYU9() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU9Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU9Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU9() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU9Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The SIKYU pairs differ only in the column they name. When one is added or renamed, the
        ''' N-prefixed property and the plain property have to point at the same SIKYUnColumn, or
        ''' the pair would read and write different cells.
        ''' </summary>
        Public Property NSIKYU10() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU10Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU10Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU10() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU10Column.ColumnName) = value
            End Set
        End Property

        Public Property NSIKYU11() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU11Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU11Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU11() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU11Column.ColumnName) = value
            End Set
        End Property

        Public Property NSIKYU12() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SIKYU12Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU12() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SIKYU12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SIKYU12Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The N prefix joined to the column name YUKYU gives NYUKYU. It is the raw accessor for
        ''' YUKYUColumn, not a separate column.
        ''' </summary>
        Public Property NYUKYU() As Object
            Get
                Return Me(Me.tableESKYMAST2.YUKYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.YUKYUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same String view as the SIKYU properties, applied to YUKYUColumn. The value comes
        ''' through NStr, so a caller that needs the stored value as it is should read NYUKYU
        ''' instead.
        ''' </summary>
        Public Property YUKYU() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.YUKYUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.YUKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTOKUFU2() As Object
            Get
                Return Me(Me.tableESKYMAST2.TOKUFU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.TOKUFU2Column.ColumnName) = value
            End Set
        End Property

        Public Property TOKUFU2() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.TOKUFU2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.TOKUFU2Column.ColumnName) = value
            End Set
        End Property

        Public Property NDAMY3() As Object
            Get
                Return Me(Me.tableESKYMAST2.DAMY3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.DAMY3Column.ColumnName) = value
            End Set
        End Property

        Public Property DAMY3() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.DAMY3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.DAMY3Column.ColumnName) = value
            End Set
        End Property

        Public Property NSYUSEI() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYUSEIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYUSEIColumn.ColumnName) = value
            End Set
        End Property

        Public Property SYUSEI() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYUSEIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYUSEIColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRDOKYO1() As Object
            Get
                Return Me(Me.tableESKYMAST2.RDOKYO1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.RDOKYO1Column.ColumnName) = value
            End Set
        End Property

        Public Property RDOKYO1() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.RDOKYO1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.RDOKYO1Column.ColumnName) = value
            End Set
        End Property

        Public Property NRDOKYO2() As Object
            Get
                Return Me(Me.tableESKYMAST2.RDOKYO2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.RDOKYO2Column.ColumnName) = value
            End Set
        End Property

        Public Property RDOKYO2() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.RDOKYO2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.RDOKYO2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSEIKU() As Object
            Get
                Return Me(Me.tableESKYMAST2.SEIKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SEIKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property SEIKU() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SEIKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SEIKUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' As with NYUKYU, the prefix joins onto a name that starts with YUKYU. This is the raw
        ''' accessor for YUKYU_ZENYUKYUZANColumn.
        ''' </summary>
        Public Property NYUKYU_ZENYUKYUZAN() As Object
            Get
                Return Me(Me.tableESKYMAST2.YUKYU_ZENYUKYUZANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.YUKYU_ZENYUKYUZANColumn.ColumnName) = value
            End Set
        End Property

        Public Property YUKYU_ZENYUKYUZAN() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.YUKYU_ZENYUKYUZANColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.YUKYU_ZENYUKYUZANColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The SYOYO_FUYOSOSU1 to 4 and SYOYO_SIKYU1 to 4 pairs follow the same layout. Whatever
        ''' each column's DataType, the plain side is typed String. On a numeric column, setting "3"
        ''' therefore depends on the DataRow converting the text, and setting "abc" throws
        ''' ArgumentException.
        ''' </summary>
        Public Property NSYOYO_FUYOSOSU1() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU1Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_FUYOSOSU1() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU1Column.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYO_FUYOSOSU2() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU2Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_FUYOSOSU2() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYO_FUYOSOSU3() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU3Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_FUYOSOSU3() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU3Column.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYO_FUYOSOSU4() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU4Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_FUYOSOSU4() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU4Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw Object view of SYOYO_SIKYU1. The boxed value read here is exactly what NStr receives
        ''' when SYOYO_SIKYU1 is read.
        ''' </summary>
        Public Property NSYOYO_SIKYU1() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_SIKYU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU1Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_SIKYU1() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_SIKYU1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU1Column.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYO_SIKYU2() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_SIKYU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU2Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_SIKYU2() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_SIKYU2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU2Column.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYO_SIKYU3() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_SIKYU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU3Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_SIKYU3() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_SIKYU3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU3Column.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYO_SIKYU4() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOYO_SIKYU4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU4Column.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO_SIKYU4() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.SYOYO_SIKYU4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOYO_SIKYU4Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw view of the RowVersion cell. RowVersion's getter throws on DBNull, so checking
        ''' IsDBNull(row.NRowVersion) first lets a caller avoid the StrongTypingException.
        ''' </summary>
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableESKYMAST2.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the String properties, this one casts with CType instead of calling NStr. Its
        ''' failure case is therefore concrete: a DBNull cell cannot become a Byte array.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    ' CType to an array type succeeds only when the stored Object is already a
                    ' Byte(). DBNull.Value gives InvalidCastException, which the Catch turns into
                    ' StrongTypingException.
                    Return CType(Me(Me.tableESKYMAST2.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                ' The array is passed to the indexer as it is. A Byte() parameter cannot carry
                ' DBNull, so clearing the cell with DBNull.Value has to go through NRowVersion.
                Me(Me.tableESKYMAST2.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableESKYMAST2.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return NStr(Me(Me.tableESKYMAST2.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableESKYMAST2.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of LastUpdateTime. The getter converts with CType rather than NStr, so a
        ''' stored DateTime comes back unchanged and a DBNull cell ends in StrongTypingException.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' CType(Object, Date) goes through the Visual Basic runtime conversion, which
                    ' rejects DBNull.Value with InvalidCastException. That is the case the Catch
                    ' turns into the DBNull message.
                    Return CType(Me(Me.tableESKYMAST2.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Date is a value type, so this setter can never store DBNull. Clearing the cell
                ' takes NLastUpdateTime = DBNull.Value.
                Me(Me.tableESKYMAST2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True when the SCODE cell holds DBNull.Value. DataRow.IsNull does the check, so
        ''' nothing is converted and no StrongTypingException can arise.
        ''' </summary>
        Public Function IsSCODENull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SCODEColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Convert.DBNull is DBNull.Value. The write goes through the indexer like any other, so it
        ''' changes RowState the same way and is subject to the column's AllowDBNull rule.
        ''' </summary>
        Public Sub SetSCODENull()
            Me(Me.tableESKYMAST2.SCODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Is...Null and Set...Null pairs for SNO, KYUYOKU, ZEIKU, HAIGU and DAMY1 repeat the
        ''' SCODE pattern, each bound to its own column's ColumnName.
        ''' </summary>
        Public Function IsSNONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SNOColumn.ColumnName)
        End Function

        Public Sub SetSNONull()
            Me(Me.tableESKYMAST2.SNOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKYUYOKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KYUYOKUColumn.ColumnName)
        End Function

        Public Sub SetKYUYOKUNull()
            Me(Me.tableESKYMAST2.KYUYOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZEIKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.ZEIKUColumn.ColumnName)
        End Function

        Public Sub SetZEIKUNull()
            Me(Me.tableESKYMAST2.ZEIKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHAIGUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HAIGUColumn.ColumnName)
        End Function

        Public Sub SetHAIGUNull()
            Me(Me.tableESKYMAST2.HAIGUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDAMY1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.DAMY1Column.ColumnName)
        End Function

        Public Sub SetDAMY1Null()
            ' After this, IsDAMY1Null returns True until a value other than DBNull is written to
            ' the same column.
            Me(Me.tableESKYMAST2.DAMY1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
