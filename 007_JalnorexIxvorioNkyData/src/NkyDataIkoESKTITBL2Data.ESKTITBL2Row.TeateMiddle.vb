Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Common

Imports Jalnorex.Ixvorio.Framework.Library


Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits DataSet
    
    Partial Public Class ESKTITBL2Row
        Inherits DataRow
        
        ''' <summary>
        ''' Every field has two accessors on one column. The N-prefixed one works on the raw cell
        ''' value, and the unprefixed one works on its text form. The pattern set by this pair holds
        ''' for every pair below.
        ''' </summary>
        Public Property NTEATE_KOHEN7() As Object
            Get
                ' Returns the stored value with no conversion, DBNull.Value included. Callers must
                ' test for DBNull before casting the result.
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN7Column.ColumnName)
            End Get
            Set
                ' Any Object is accepted. DataRow converts it to the column's data type and throws
                ' ArgumentException if it cannot. This is the way to put DBNull.Value back into
                ' the cell, because the text setter takes only a String.
                Me(Me.tableESKTITBL2.TEATE_KOHEN7Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The text accessor finds its cell by column name, so each call looks that name up in the
        ''' row's table through its Columns collection. If the row's table has no column of that
        ''' name, the DataRow indexer throws ArgumentException before NStr is reached.
        ''' </summary>
        Public Property TEATE_KOHEN7() As String
            Get
                ' With Option Strict Off, the CType to String is a late-bound Visual Basic
                ' conversion. If NStr gives back something other than a String, a number such as
                ' 12 becomes "12". DBNull.Value cannot be converted and raises
                ' InvalidCastException, which is the case the Catch turns into
                ' StrongTypingException.
                Try 
                    ' The result is whatever NullReplace.NStr returns for the cell, converted to
                    ' String. Code that must tell a DBNull cell from stored text should compare
                    ' NTEATE_KOHEN7 with DBNull.Value instead of inspecting this string.
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN7Column.ColumnName)),String)
                Catch e As InvalidCastException
                    ' Only an InvalidCastException from the NStr call or the CType conversion
                    ' becomes a StrongTypingException, and the original is kept as the inner
                    ' exception. Anything else propagates unchanged, such as an unknown column
                    ' name, reading a deleted row, or another exception type thrown inside
                    ' NullReplace.NStr.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Writes the same cell as NTEATE_KOHEN7, so a change through either property is
                ' seen by the other. The String is stored as given: no trimming, and an empty
                ' string is not turned into DBNull here.
                Me(Me.tableESKTITBL2.TEATE_KOHEN7Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads and writes here use the row's default version. Between BeginEdit and EndEdit the
        ''' getter returns the proposed value the setter wrote. CancelEdit discards that value, so
        ''' the getter again returns what the cell held before the edit.
        ''' </summary>
        Public Property NTEATE_HUGO7() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO7Column.ColumnName)
            End Get
            Set
                ' Each assignment raises the table's ColumnChanging event before the value is
                ' stored and ColumnChanged after it. A ColumnChanging handler that throws stops
                ' the write, and its exception comes out of this setter.
                Me(Me.tableESKTITBL2.TEATE_HUGO7Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Outside an explicit BeginEdit, a write through this setter is committed at once. An
        ''' Unchanged row becomes Modified, and the value the cell held before stays readable as the
        ''' Original version until AcceptChanges or RejectChanges runs.
        ''' </summary>
        Public Property TEATE_HUGO7() As String
            Get
                ' Nothing is cached here, because each call reads the cell again. Two reads can
                ' therefore differ when the value is set, an edit is cancelled or RejectChanges
                ' runs in between.
                Try 
                    ' Same conversion as TEATE_KOHEN7. A DBNull cell depends on NullReplace.NStr,
                    ' and only an InvalidCastException is rewrapped.
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO7Column.ColumnName)),String)
                Catch e As InvalidCastException
                    ' Callers that expect empty cells can test NTEATE_HUGO7 against DBNull.Value
                    ' first and skip this getter. That avoids throwing and rewrapping an exception
                    ' for every empty cell.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Stores into the column behind NTEATE_HUGO7, so both accessors stay in step
                ' without any copying.
                Me(Me.tableESKTITBL2.TEATE_HUGO7Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' If the column does not allow DBNull and the DataSet enforces constraints, putting
        ''' DBNull.Value here is refused with NoNullAllowedException instead of being stored.
        ''' </summary>
        Public Property NTEATE_KAKU7() As Object
            Get
                ' For a non-null cell the result has the column's DataType; for example, a Decimal
                ' column gives a Decimal, not text. Of this pair, only the TEATE_KAKU7 getter
                ' turns the value into a String.
                Return Me(Me.tableESKTITBL2.TEATE_KAKU7Column.ColumnName)
            End Get
            Set
                ' Assigning the value the cell already holds still counts as a change: the events
                ' fire and an Unchanged row becomes Modified. Code that wants to keep a row out of
                ' GetChanges must compare the values before assigning.
                Me(Me.tableESKTITBL2.TEATE_KAKU7Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter takes a String, so for a column whose DataType is not String the row converts
        ''' the text to the column type. On an Int32 column, "15" is stored as 15 and "abc" is
        ''' refused with ArgumentException.
        ''' </summary>
        Public Property TEATE_KAKU7() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU7Column.ColumnName)),String)
                Catch e As InvalidCastException
                    ' Every text getter in the row throws this same exception type with the same
                    ' message. A handler wrapped around several of them can tell which property
                    ' failed only from where the call was made.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' If the column belongs to a unique constraint that the DataSet enforces, a write
                ' that duplicates another row's value throws ConstraintException at this
                ' assignment.
                Me(Me.tableESKTITBL2.TEATE_KAKU7Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' From slot 8 onward each slot starts with its heading field. The accessor pairs follow
        ''' the slot 7 rules for raw reads, text reads and setters.
        ''' </summary>
        Public Property NTEATE_MIDASHI8() As Object
            Get
                ' On a row made by NewRow and not yet added, this returns the column's
                ' DefaultValue until something is assigned. DefaultValue is DBNull.Value unless
                ' the schema sets another value.
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI8Column.ColumnName)
            End Get
            Set
                ' A String passed here is stored exactly as the TEATE_MIDASHI8 setter would store
                ' it. The raw setter is needed only for DBNull.Value or for values of other types.
                Me(Me.tableESKTITBL2.TEATE_MIDASHI8Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_MIDASHI8() As String
            Get
                Try 
                    ' If NullReplace.NStr or the CType conversion fails with an
                    ' InvalidCastException, the caller sees a StrongTypingException instead.
                    ' Catching InvalidCastException around this getter therefore never fires.
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI8Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' There is no check here that the heading text fits the column. A DataColumn with
                ' a MaxLength rejects a longer string with an ArgumentException at this
                ' assignment.
                Me(Me.tableESKTITBL2.TEATE_MIDASHI8Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' On a Deleted row this read throws DeletedRowInaccessibleException. The value from before
        ''' the delete can still be reached through the DataRow indexer with
        ''' DataRowVersion.Original.
        ''' </summary>
        Public Property NTEATE_KOHEN8() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN8Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The text setters take part in the same change tracking as the raw ones. After this write
        ''' the row shows up in GetChanges, and a DataAdapter Update sends it as an update.
        ''' </summary>
        Public Property TEATE_KOHEN8() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN8Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN8Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' A write on a Detached row, one from NewRow that has not been added yet, leaves it
        ''' Detached. The value becomes part of what Rows.Add later inserts, and the row has no
        ''' Original version yet.
        ''' </summary>
        Public Property NTEATE_HUGO8() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO8Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_HUGO8() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO8Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO8Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' DataSet allows concurrent reads, but writes through any setter in this row must not
        ''' overlap with other access to the same DataSet. None of these accessors takes a lock.
        ''' </summary>
        Public Property NTEATE_KAKU8() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU8Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KAKU8() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU8Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU8Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' RejectChanges on the row puts the Original value back, so it undoes a write through this
        ''' setter. The write survives only if AcceptChanges has run first, or a DataAdapter update
        ''' that accepts changes.
        ''' </summary>
        Public Property NTEATE_MIDASHI9() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI9Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' None of the accessors checks or fills another slot's column. A slot's heading can
        ''' therefore be set without its KOHEN, HUGO and KAKU fields, and keeping a slot consistent
        ''' is up to the caller.
        ''' </summary>
        Public Property TEATE_MIDASHI9() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI9Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI9Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Each access resolves the column by name through the table's Columns collection rather
        ''' than by the DataColumn object, which costs one name lookup per call. Code that reads
        ''' many cells in a loop can index by TEATE_KOHEN9Column directly instead.
        ''' </summary>
        Public Property NTEATE_KOHEN9() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN9Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KOHEN9() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN9Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN9Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Outside BeginEdit, each assignment also completes an implicit edit, so the table's
        ''' RowChanging and RowChanged events fire once for every column assigned. Wrapping several
        ''' writes in BeginEdit and EndEdit makes them fire once for the whole group.
        ''' </summary>
        Public Property NTEATE_HUGO9() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO9Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_HUGO9() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO9Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO9Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_KAKU9() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU9Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KAKU9() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU9Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU9Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_MIDASHI10() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI10Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Trimming and blank checks are left to the caller. The setter keeps leading and trailing
        ''' spaces, so " A" and "A" are stored as two different headings.
        ''' </summary>
        Public Property TEATE_MIDASHI10() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI10Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI10Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' A DataView or a bound control over this table sees a change made here once the row's
        ''' edit is complete. A view sorted or filtered on this column can then move or hide the
        ''' row.
        ''' </summary>
        Public Property NTEATE_KOHEN10() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN10Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KOHEN10() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN10Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN10Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_HUGO10() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO10Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_HUGO10() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO10Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO10Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' A value that is neither DBNull nor a String is converted by the row to the column's
        ''' type. For example, an Integer 3 assigned to a String column is stored as "3".
        ''' </summary>
        Public Property NTEATE_KAKU10() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU10Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KAKU10() As String
            Get
                Try 
                    ' Both NStr and CType run inside the Try, so a failure in either is reported
                    ' as the same StrongTypingException.
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU10Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU10Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_MIDASHI11() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI11Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_MIDASHI11() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI11Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI11Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_KOHEN11() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN11Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KOHEN11() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN11Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN11Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_HUGO11() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO11Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_HUGO11() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO11Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO11Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' For a Modified row, comparing this value with the row's Original version through the
        ''' DataRow indexer shows whether this cell itself changed. RowState alone only says that
        ''' some cell in the row did.
        ''' </summary>
        Public Property NTEATE_KAKU11() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU11Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KAKU11() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU11Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU11Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_MIDASHI12() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI12Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_MIDASHI12() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI12Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI12Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Calling IsNull on the row with this column's name gives the same DBNull test as
        ''' comparing this getter's result with DBNull.Value.
        ''' </summary>
        Public Property NTEATE_KOHEN12() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN12Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KOHEN12() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN12Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN12Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_HUGO12() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO12Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_HUGO12() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO12Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO12Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_KAKU12() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU12Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KAKU12() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU12Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU12Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_MIDASHI13() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_MIDASHI13() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI13Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_KOHEN13() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KOHEN13() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN13Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_HUGO13() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_HUGO13() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO13Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_KAKU13() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_KAKU13() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU13Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU13Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_MIDASHI14() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI14Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI14Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property TEATE_MIDASHI14() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI14Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Like the other text setters, this one never writes DBNull. To clear the heading,
                ' assign DBNull.Value through NTEATE_MIDASHI14.
                Me(Me.tableESKTITBL2.TEATE_MIDASHI14Column.ColumnName) = Value
            End Set
        End Property
        
        Public Property NTEATE_KOHEN14() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN14Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN14Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' A refill of many slot fields can be wrapped in BeginEdit and EndEdit, so that validation
        ''' and row events run once at EndEdit. CancelEdit then rolls back every assignment made
        ''' since BeginEdit together.
        ''' </summary>
        Public Property TEATE_KOHEN14() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN14Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN14Column.ColumnName) = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The raw accessor for TEATE_HUGO14Column. Its setter is the route for DBNull.Value into
        ''' that cell, and it follows the same conversion and change-tracking rules as NTEATE_HUGO7.
        ''' </summary>
        Public Property NTEATE_HUGO14() As Object
            Get
                ' Reads the raw cell for the slot 14 sign field. A DBNull here is returned as is,
                ' so callers handle it as with the other N-prefixed getters.
                Return Me(Me.tableESKTITBL2.TEATE_HUGO14Column.ColumnName)
            End Get
            Set
                ' A write here can be kept or undone only together with the rest of the row.
                ' AcceptChanges and RejectChanges act on every column of the row at once, not on
                ' one slot.
                Me(Me.tableESKTITBL2.TEATE_HUGO14Column.ColumnName) = Value
            End Set
        End Property
        
    End Class
    
End Class
