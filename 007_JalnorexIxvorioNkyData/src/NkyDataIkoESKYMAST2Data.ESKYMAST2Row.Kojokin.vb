Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits System.Data.DataSet

    Partial Public Class ESKYMAST2Row
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Raw accessor for the same column that KOJOKIN6 uses. It returns DBNull.Value as is, so
        ''' callers can tell an unset column from one that holds text. A write through either
        ''' accessor is seen by the other.
        ''' </summary>
        Public Property NKOJOKIN6() As Object
            Get
                ' The column is looked up by name on each access. If the name is not in the row's
                ' table, this throws ArgumentException and is not caught here.
                Return Me(Me.tableESKYMAST2.KOJOKIN6Column.ColumnName)
            End Get
            Set(value As Object)
                ' The value is stored without any check in this class. The DataRow converts it to
                ' the column's type and throws ArgumentException if that fails. Assign
                ' DBNull.Value, not an empty string, to clear the column.
                Me(Me.tableESKYMAST2.KOJOKIN6Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Text view of the column. The value read goes through NullReplace.NStr before it is
        ''' returned, so what a null column yields depends on that helper.
        ''' </summary>
        Public Property KOJOKIN6() As String
            Get
                ' Only InvalidCastException is caught. A missing column, a deleted row or a null
                ' table reference still surfaces as its own exception type.
                Try
                    ' The indexer runs first and its result goes straight into NullReplace.NStr.
                    ' An InvalidCastException thrown inside that helper is therefore caught and
                    ' rewrapped just like one from the row. A failure of any other type in the
                    ' indexer escapes before the helper is ever called.
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN6Column.ColumnName))
                Catch e As InvalidCastException
                    ' Every cast failure during the read is rewrapped with this fixed message, and
                    ' the original exception is kept as the inner exception. Inspect
                    ' InnerException to find the real cause.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' The string is stored as given. An empty string is not turned into DBNull here.
                ' On a non-text column the text must convert to the column's type, or the
                ' assignment throws ArgumentException.
                Me(Me.tableESKYMAST2.KOJOKIN6Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same raw and text pairing as KOJOKIN6, applied to item 7. Keep each N property and its
        ''' text property on the same column so the two views agree.
        ''' </summary>
        Public Property NKOJOKIN7() As Object
            Get
                ' Reading by column name returns the row's Default version. Between BeginEdit and
                ' EndEdit that is the proposed value, and otherwise it is the current one. An
                ' uncommitted edit is therefore already visible through this getter.
                Return Me(Me.tableESKYMAST2.KOJOKIN7Column.ColumnName)
            End Get
            Set(value As Object)
                ' Any value is accepted at compile time because the parameter is Object, so a type
                ' mismatch only shows up at run time from the DataRow. If the column's AllowDBNull
                ' is False, assigning DBNull.Value is rejected by the row, not by this setter.
                Me(Me.tableESKYMAST2.KOJOKIN7Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Reading this property and assigning the result back may not leave the column unchanged.
        ''' The getter returns whatever NullReplace.NStr makes of the stored value, and the setter
        ''' hands that text to the column for conversion. An unset column may end up holding the
        ''' helper's replacement text instead of DBNull.Value.
        ''' </summary>
        Public Property KOJOKIN7() As String
            Get
                ' The Try covers only the one expression that reads the row and passes the value
                ' to the helper, so no other step in this getter can be caught by it.
                Try
                    ' Reading a row that has been deleted but not yet accepted throws
                    ' DeletedRowInaccessibleException. That is not an InvalidCastException, so it
                    ' is not rewrapped.
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN7Column.ColumnName))
                Catch e As InvalidCastException
                    ' A new exception is thrown, so the outer stack trace starts at this line. The
                    ' frames where the failure actually happened are found only in the inner
                    ' exception's trace.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
                ' events. An unchanged row that is attached to a table is marked Modified.
                Me(Me.tableESKYMAST2.KOJOKIN7Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' NKOJOKIN8 and KOJOKIN8 read and write one column. After a write through either one, both
        ''' views and the row's state change together, and RejectChanges on the row restores the
        ''' last accepted value for both.
        ''' </summary>
        Public Property NKOJOKIN8() As Object
            Get
                ' Only the Default version can be reached here. To see the value as it was at the
                ' last AcceptChanges, index the row with the column and DataRowVersion.Original.
                Return Me(Me.tableESKYMAST2.KOJOKIN8Column.ColumnName)
            End Get
            Set(value As Object)
                ' A handler for the table's ColumnChanging event can replace e.ProposedValue or
                ' throw. The stored value can then differ from the one passed in, and an exception
                ' from such a handler surfaces from this assignment.
                Me(Me.tableESKYMAST2.KOJOKIN8Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Neither accessor of the pair caches anything, so every call reads the row afresh. A
        ''' change made through the other accessor, or directly through the table, is seen at once.
        ''' </summary>
        Public Property KOJOKIN8() As String
            Get
                Try
                    ' When the column's DataType is not String, the indexer returns the value
                    ' boxed in that type. For example, an Integer column yields a boxed Integer,
                    ' and it is NullReplace.NStr that turns it into the text returned here.
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN8Column.ColumnName))
                Catch e As InvalidCastException
                    ' The message names no column. To find which accessor failed, follow the stack
                    ' trace of the inner exception.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' If the column is marked ReadOnly, this assignment throws ReadOnlyException once
                ' the row belongs to its table. A column defined by an Expression cannot be
                ' assigned through this setter at all.
                Me(Me.tableESKYMAST2.KOJOKIN8Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN9() As Object
            Get
                ' Compare the result with DBNull.Value, or test TypeOf result Is DBNull. A check
                ' against Nothing is False for an unset column, because DBNull.Value is a real
                ' object.
                Return Me(Me.tableESKYMAST2.KOJOKIN9Column.ColumnName)
            End Get
            Set(value As Object)
                ' Only an Unchanged row becomes Modified on a write. A row in the Added state
                ' stays Added, so it is still sent as an insert rather than an update.
                Me(Me.tableESKYMAST2.KOJOKIN9Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' To find out whether the column holds a value, call IsNull on the row with the column, or
        ''' test NKOJOKIN9. Do not rely on the text this getter returns.
        ''' </summary>
        Public Property KOJOKIN9() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN9Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' DataRow and DataTable do not synchronize writes. If several threads can assign
                ' these properties on the same data set, the locking must be done by the callers.
                Me(Me.tableESKYMAST2.KOJOKIN9Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Item numbers run on through 20 in the same pattern. A new item needs both the N accessor
        ''' and the text accessor so callers have both views.
        ''' </summary>
        Public Property NKOJOKIN10() As Object
            Get
                ' Each read looks the column up again by name through the table's column
                ' collection, rather than holding on to the DataColumn object between calls.
                Return Me(Me.tableESKYMAST2.KOJOKIN10Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.KOJOKIN10Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Worked case, assuming the column is Integer. KOJOKIN10 = "12" stores 12, and NKOJOKIN10
        ''' then returns a boxed Integer 12. KOJOKIN10 = "1.5" throws ArgumentException because the
        ''' text cannot become an Integer.
        ''' </summary>
        Public Property KOJOKIN10() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN10Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' If the column is a String column with a MaxLength set, a longer string is
                ' refused with ArgumentException. Within the limit, the text is stored as given,
                ' spaces included.
                Me(Me.tableESKYMAST2.KOJOKIN10Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN11() As Object
            Get
                ' The returned object is the row's own stored value. Reassigning it to NKOJOKIN11
                ' is a plain write that still raises the column events, even though the value is
                ' the same.
                Return Me(Me.tableESKYMAST2.KOJOKIN11Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.KOJOKIN11Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The text getters differ only in the column they read. A change to the shared read,
        ''' convert and rethrow steps has to be repeated in each one to keep them consistent.
        ''' </summary>
        Public Property KOJOKIN11() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN11Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN11Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN12() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN12Column.ColumnName)
            End Get
            Set(value As Object)
                ' A write made between BeginEdit and EndEdit stays a proposed value until EndEdit
                ' commits it, or until CancelEdit discards it for both views of this column.
                Me(Me.tableESKYMAST2.KOJOKIN12Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN12() As String
            Get
                Try
                    ' The result is produced fresh by NullReplace.NStr on each call. Two reads of
                    ' an unchanged column return equal text, but the two strings need not be the
                    ' same instance.
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN12Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN12Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN13() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN13Column.ColumnName)
            End Get
            Set(value As Object)
                ' Assigning through the raw setter and then reading the text view applies the same
                ' conversion chain as a text write: the DataRow converts the value when storing
                ' it, and NullReplace.NStr converts it again when reading.
                Me(Me.tableESKYMAST2.KOJOKIN13Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN13Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN13Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN14() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN14Column.ColumnName)
            End Get
            Set(value As Object)
                ' A value of another .NET type, such as a Decimal given to a String column, is
                ' converted by the DataRow before it is stored. This getter then returns the
                ' converted value, not the object that was passed in.
                Me(Me.tableESKYMAST2.KOJOKIN14Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN14Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' A write to an attached row marks the row as changed, so the data set's
                ' HasChanges reports True until AcceptChanges or RejectChanges is called.
                Me(Me.tableESKYMAST2.KOJOKIN14Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN15() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN15Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.KOJOKIN15Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN15Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN15Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN16() As Object
            Get
                ' Because each item has its own property and not an index, code that walks items 6
                ' to 20 must name each property in turn, or index the row by each column name.
                Return Me(Me.tableESKYMAST2.KOJOKIN16Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.KOJOKIN16Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN16Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN16Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN17() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN17Column.ColumnName)
            End Get
            Set(value As Object)
                ' Setting a column of a row that has been deleted but not yet accepted throws
                ' DeletedRowInaccessibleException, just as reading it does.
                Me(Me.tableESKYMAST2.KOJOKIN17Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN17Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN17Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN18() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN18Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.KOJOKIN18Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Like the other text views, this property offers no way to write DBNull.Value. Clearing
        ''' the column goes through NKOJOKIN18.
        ''' </summary>
        Public Property KOJOKIN18() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN18Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN18Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN19() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN19Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.KOJOKIN19Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN19() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN19Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' A write to a row that has not yet been added to its table changes the row's own
                ' values. No change state is kept for it until the row is added.
                Me(Me.tableESKYMAST2.KOJOKIN19Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN20() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN20Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.KOJOKIN20Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Item 20 is the last numbered item of this kind. Items 6 through 20 all follow the
        ''' pattern of KOJOKIN6 and NKOJOKIN6.
        ''' </summary>
        Public Property KOJOKIN20() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN20Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.KOJOKIN20Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' FUYO keeps the same two-view pattern as the deduction items. The raw form shows
        ''' DBNull.Value and the text form passes the value through NullReplace.NStr.
        ''' </summary>
        Public Property NFUYO() As Object
            Get
                ' This is the same column that FUYO reads. A value written as text through FUYO
                ' comes back here in the column's own type.
                Return Me(Me.tableESKYMAST2.FUYOColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Callers that must tell an unset column from an empty one should read NFUYO instead,
        ''' because this view may not keep that difference.
        ''' </summary>
        Public Property FUYO() As String
            Get
                Try
                    ' An InvalidCastException raised here is reported with the same fixed message
                    ' as every other text accessor, whatever the actual value was.
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' The setter never stores DBNull.Value for an empty or blank string. A cleared
                ' field in a form must be written through NFUYO to become unset.
                Me(Me.tableESKYMAST2.FUYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' FUYOSOSU1 through FUYOSOSU12 each map to their own column, following the same numbering
        ''' as the property names.
        ''' </summary>
        Public Property NFUYOSOSU1() As Object
            Get
                ' FUYOSOSU1 through FUYOSOSU12 are read one column at a time. A total over them
                ' has to read all twelve accessors and decide how to treat the unset ones.
                Return Me(Me.tableESKYMAST2.FUYOSOSU1Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU1Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Worked case, assuming the column is numeric. FUYOSOSU1 = "3" stores 3, and NFUYOSOSU1
        ''' returns a boxed 3 of the column's type. FUYOSOSU1 = "" throws ArgumentException, leaving
        ''' a prior value such as 2 unchanged.
        ''' </summary>
        Public Property FUYOSOSU1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                ' The text is handed to the column unchanged. Any parsing of a count is left to
                ' the DataRow's conversion for the column's type.
                Me(Me.tableESKYMAST2.FUYOSOSU1Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU2() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU2Column.ColumnName)
            End Get
            Set(value As Object)
                ' Copying one item into the next, for example NFUYOSOSU3 = NFUYOSOSU2, is a
                ' separate read and write. It raises the events for column 3 only.
                Me(Me.tableESKYMAST2.FUYOSOSU2Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU2Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU3() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU3Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU3Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns text, so sorting or comparing these counts as returned compares
        ''' strings. For example, "10" sorts before "9"; numeric order needs the raw accessor or a
        ''' parse.
        ''' </summary>
        Public Property FUYOSOSU3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU3Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU4() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU4Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU4Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU4() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU4Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU4Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU5() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU5Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU5Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU5() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU5Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU5Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU6() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU6Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU6Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU6() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU6Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU6Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU7() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU7Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU7Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU7() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU7Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU7Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU8() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU8Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU8Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU8() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU8Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU8Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU9() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU9Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU9Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU9() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU9Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU9Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU10() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU10Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU10Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU10() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU10Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU10Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU11() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU11Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU11Column.ColumnName) = value
            End Set
        End Property

        Public Property FUYOSOSU11() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU11Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU11Column.ColumnName) = value
            End Set
        End Property

        Public Property NFUYOSOSU12() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUYOSOSU12Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.FUYOSOSU12Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' FUYOSOSU12 is the last of the twelve numbered count accessors and has no further partner
        ''' beyond NFUYOSOSU12.
        ''' </summary>
        Public Property FUYOSOSU12() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUYOSOSU12Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.FUYOSOSU12Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The SIKYU items follow the same two-accessor pattern, each on its own numbered column.
        ''' </summary>
        Public Property NSIKYU1() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU1Column.ColumnName)
            End Get
            Set(value As Object)
                ' A write to SIKYU1 through either accessor goes through the same conversion,
                ' constraint and event checks of the DataRow as the deduction and count items.
                Me(Me.tableESKYMAST2.SIKYU1Column.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.SIKYU1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.SIKYU1Column.ColumnName) = value
            End Set
        End Property

        Public Property NSIKYU2() As Object
            Get
                Return Me(Me.tableESKYMAST2.SIKYU2Column.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableESKYMAST2.SIKYU2Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' As with the other pairs, reading SIKYU2 on an unset column returns the helper's output
        ''' rather than throwing.
        ''' </summary>
        Public Property SIKYU2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.SIKYU2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableESKYMAST2.SIKYU2Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Only the raw accessor is defined for SIKYU3 in this class, so its value comes back as
        ''' Object and may be DBNull.Value.
        ''' </summary>
        Public Property NSIKYU3() As Object
            Get
                ' Code that needs SIKYU3 as text has to convert the object itself. Passing it
                ' through NullReplace.NStr, as the text accessors here do, gives the same result
                ' those accessors would.
                Return Me(Me.tableESKYMAST2.SIKYU3Column.ColumnName)
            End Get
            Set(value As Object)
                ' This is the only way this class offers to write SIKYU3. Strings, numbers and
                ' DBNull.Value all arrive here as Object, and the DataRow converts them.
                Me(Me.tableESKYMAST2.SIKYU3Column.ColumnName) = value
            End Set
        End Property
    End Class
End Class
