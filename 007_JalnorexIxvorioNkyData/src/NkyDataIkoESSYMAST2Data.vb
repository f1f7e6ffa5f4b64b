Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits System.Data.DataSet
    
    Partial Public Class ESSYMAST2Row
        Inherits System.Data.DataRow
        
        ''' <summary>
        ''' This is the raw accessor. It returns whatever the row holds, including DBNull.Value,
        ''' with no conversion. Each column has an N-prefixed Object accessor like this one, so
        ''' callers can test for DBNull or write it, which the String accessors cannot do.
        ''' </summary>
        Public Property NNYUSYADAY() As Object
            Get
                ' The column is looked up by its current ColumnName on every call. A column
                ' renamed on the table still resolves, but a column removed from it makes the
                ' indexer throw ArgumentException. Reading a deleted row throws
                ' DeletedRowInaccessibleException, and no accessor here catches it.
                Return Me(Me.tableESSYMAST2.NYUSYADAYColumn.ColumnName)
            End Get
            Set
                ' Writing through the DataRow indexer raises the table's ColumnChanging and
                ' ColumnChanged events. It also marks an unchanged row as Modified. The indexer
                ' rejects a value that the column's DataType cannot hold with an
                ' ArgumentException.
                Me(Me.tableESSYMAST2.NYUSYADAYColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This String accessor reads and writes the same column as NNYUSYADAY, so a write through
        ''' either one is seen by both.
        ''' </summary>
        Public Property NYUSYADAY() As String
            Get
                ' Only InvalidCastException is rewrapped here. Any other exception from the
                ' indexer or from NullReplace.NStr passes out unchanged. Under Option Strict Off
                ' the result is converted to String implicitly, and a failure in that conversion
                ' also falls inside this Try.
                Try 
                    ' The getter has no DBNull branch of its own: the raw cell goes through
                    ' NullReplace.NStr, and only then is it converted to String. What a DBNull
                    ' cell reads as through this accessor is decided by that helper. The getter
                    ' decides only which exception type a cast failure is reported with.
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NYUSYADAYColumn.ColumnName))
                Catch e As System.InvalidCastException
                    ' The caught exception is kept as InnerException, so the type of the value
                    ' that failed stays visible to the caller. Every String getter in this row
                    ' throws the same message, so only the stack trace shows which column failed.
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' The string is stored exactly as given, so an empty string stays an empty string
                ' and does not become DBNull. To set the column to DBNull, write DBNull.Value
                ' through NNYUSYADAY.
                Me(Me.tableESSYMAST2.NYUSYADAYColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Every pair below follows the same layout as NNYUSYADAY and NYUSYADAY. The notes above
        ''' apply to each of them: lookup by name, events on write, and which exceptions are
        ''' rewrapped.
        ''' </summary>
        Public Property NTAISYA() As Object
            Get
                ' The Object returned here is the boxed cell value. A caller testing for an empty
                ' cell should compare it with DBNull.Value or use IsDBNull, because testing it
                ' against Nothing does not match a DBNull cell.
                Return Me(Me.tableESSYMAST2.TAISYAColumn.ColumnName)
            End Get
            Set
                ' Any value can be passed here, because the parameter type is Object. Checks
                ' happen only inside the DataRow indexer. If the column has AllowDBNull set to
                ' False, writing DBNull.Value throws NoNullAllowedException. If the column is
                ' ReadOnly, the write throws ReadOnlyException.
                Me(Me.tableESSYMAST2.TAISYAColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TAISYA and NTAISYA share one cell. Code that needs to tell an empty cell apart from a
        ''' stored value should read NTAISYA. The String form has already passed through
        ''' NullReplace.NStr, so the raw DBNull state is no longer visible in it.
        ''' </summary>
        Public Property TAISYA() As String
            Get
                Try 
                    ' Inside a BeginEdit and EndEdit pair, the indexer reads the row's proposed
                    ' version. This getter therefore returns values written since BeginEdit, and
                    ' after CancelEdit it returns the earlier values again.
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.TAISYAColumn.ColumnName))
                Catch e As System.InvalidCastException
                    ' StrongTypingException is a DataException. A caller that catches
                    ' DataException around a block of row reads also catches these wrapped cast
                    ' failures, together with the other data errors.
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' The String is handed to the column, which converts it to its DataType when the
                ' types differ. For example, "12" written to an Int32 column is stored as 12. A
                ' value such as "ab" is rejected with an ArgumentException, and the cell keeps its
                ' old value.
                Me(Me.tableESSYMAST2.TAISYAColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TAISYAYEAR, TAISYAMONTH and TAISYADAY are three separate columns, and each setter writes
        ''' only its own. Nothing here checks that the three values together make a valid date. A
        ''' row updated one part at a time can hold a mix of old and new parts until all three are
        ''' written.
        ''' </summary>
        Public Property NTAISYAYEAR() As Object
            Get
                ' The year is read here as a plain cell and is not combined with the month or day.
                ' Any code that builds a date from the three parts must read all three and handle
                ' a DBNull in any one of them.
                Return Me(Me.tableESSYMAST2.TAISYAYEARColumn.ColumnName)
            End Get
            Set
                ' After this write, RejectChanges on the row brings back the original year value,
                ' as long as AcceptChanges has not been called since the row was loaded.
                Me(Me.tableESSYMAST2.TAISYAYEARColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because it returns String, TAISYAYEAR gives back text even when the column holds a
        ''' number. A caller doing arithmetic on the year must parse the result itself.
        ''' </summary>
        Public Property TAISYAYEAR() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.TAISYAYEARColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' If a ColumnChanging handler throws, the exception leaves this setter and the
                ' year is not changed. Any earlier writes to month or day in the same sequence
                ' stay in the row.
                Me(Me.tableESSYMAST2.TAISYAYEARColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Values written here are not range-checked by this class. Any limit on month values comes
        ''' only from the column definition or from callers.
        ''' </summary>
        Public Property NTAISYAMONTH() As Object
            Get
                ' A month cell read here may be DBNull while the year and day cells hold values.
                ' The three parts can be empty independently of each other.
                Return Me(Me.tableESSYMAST2.TAISYAMONTHColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.TAISYAMONTHColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any leading zero in the month text is kept only if the column stores strings. For a
        ''' numeric column, the text form returned here comes from the stored number, not from the
        ''' text that was written.
        ''' </summary>
        Public Property TAISYAMONTH() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.TAISYAMONTHColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Writing month text that the column cannot convert raises ArgumentException from
                ' the indexer. That exception leaves this setter directly, because the setters
                ' have no Try block.
                Me(Me.tableESSYMAST2.TAISYAMONTHColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with the month, day values are not checked here against the year or month already
        ''' stored in the row.
        ''' </summary>
        Public Property NTAISYADAY() As Object
            Get
                ' For the day, as for the year and month, reading NTAISYADAY and getting
                ' DBNull.Value is the only way to be sure the cell is empty.
                Return Me(Me.tableESSYMAST2.TAISYADAYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.TAISYADAYColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TAISYADAY returns only the day part. It does not read TAISYAYEAR or TAISYAMONTH, so it
        ''' gives no sign of whether the date formed by the three parts exists.
        ''' </summary>
        Public Property TAISYADAY() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.TAISYADAYColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Only this one column changes. The row's RowState becomes Modified when it was
                ' Unchanged, even if the day written equals the stored value.
                Me(Me.tableESSYMAST2.TAISYADAYColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' T1 and T2 have the same structure as every other pair. The Object form exposes the cell
        ''' without any conversion.
        ''' </summary>
        Public Property NT1() As Object
            Get
                ' A column lookup by name needs the column to still be in the table's Columns
                ' collection. Once it has been removed, this line throws even though the field
                ' still holds the DataColumn object.
                Return Me(Me.tableESSYMAST2.T1Column.ColumnName)
            End Get
            Set
                ' If the column has a MaxLength and is of type String, a string longer than that
                ' limit makes the indexer throw ArgumentException.
                Me(Me.tableESSYMAST2.T1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' T1 never shows a DBNull cell directly. Use NT1 to test for one, or to write one.
        ''' </summary>
        Public Property T1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.T1Column.ColumnName))
                Catch e As System.InvalidCastException
                    ' The message passed here is the same for every column. The only thing that
                    ' tells the failing field apart is InnerException together with the call
                    ' stack.
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' An empty string written here is a real value, and the cell is not empty. A later
                ' check of NT1 against DBNull.Value does not match it.
                Me(Me.tableESSYMAST2.T1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' T2 is stored independently of T1. Neither accessor pair reads or updates the other.
        ''' </summary>
        Public Property NT2() As Object
            Get
                Return Me(Me.tableESSYMAST2.T2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.T2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' T2 follows the same read path as T1: an indexer lookup by column name, then
        ''' NullReplace.NStr, then the implicit String conversion allowed by Option Strict Off.
        ''' </summary>
        Public Property T2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.T2Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.T2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' BIKOU has the same two-way access as the other columns. The Object form is the one that
        ''' can store DBNull.Value.
        ''' </summary>
        Public Property NBIKOU() As Object
            Get
                Return Me(Me.tableESSYMAST2.BIKOUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.BIKOUColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text of any length and content is passed through both ways. Only MaxLength on the
        ''' column, if one is set, limits what can be stored.
        ''' </summary>
        Public Property BIKOU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.BIKOUColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Writing the same text that is already stored still raises ColumnChanging and
                ' ColumnChanged, and listeners on the table must expect this.
                Me(Me.tableESSYMAST2.BIKOUColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The DAMY columns get accessors of the same form as every other column. Nothing in this
        ''' class reads them or writes them.
        ''' </summary>
        Public Property NDAMY3() As Object
            Get
                Return Me(Me.tableESSYMAST2.DAMY3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY3Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading DAMY3 goes through the same steps, including the StrongTypingException wrap, as
        ''' the columns with meaningful names.
        ''' </summary>
        Public Property DAMY3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.DAMY3Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY3Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NIRAIBUNKC and IRAIBUNKC address one cell. Any code list or lookup is left to the
        ''' callers.
        ''' </summary>
        Public Property NIRAIBUNKC() As Object
            Get
                Return Me(Me.tableESSYMAST2.IRAIBUNKCColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.IRAIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This getter does not check the value against any code set. The text is returned just as
        ''' the cell and NullReplace.NStr give it.
        ''' </summary>
        Public Property IRAIBUNKC() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.IRAIBUNKCColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.IRAIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FURIKOMIBUNKC is independent of IRAIBUNKC. Writing one does not change the other.
        ''' </summary>
        Public Property NFURIKOMIBUNKC() As Object
            Get
                Return Me(Me.tableESSYMAST2.FURIKOMIBUNKCColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.FURIKOMIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each FURIKOMIBUNKC read looks up the column by name in the table again. No value is
        ''' cached between calls.
        ''' </summary>
        Public Property FURIKOMIBUNKC() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.FURIKOMIBUNKCColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.FURIKOMIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FREECODE1 to FREECODE5 are independent columns with identical accessors. Writing or
        ''' clearing one leaves the others untouched. Nothing here keeps them ordered, filled from
        ''' the first slot, or free of duplicates.
        ''' </summary>
        Public Property NFREECODE1() As Object
            Get
                ' Of FREECODE1 to FREECODE5, only the slot that is read or written is touched.
                ' Code that scans the slots must check each one for DBNull through its N accessor.
                Return Me(Me.tableESSYMAST2.FREECODE1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An unused FREECODE slot and a slot holding an empty string can return the same text
        ''' here, depending on NullReplace.NStr. Reading NFREECODE1 is the only way to tell the two
        ''' apart.
        ''' </summary>
        Public Property FREECODE1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.FREECODE1Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Writing a code here that is already stored in another FREECODE slot is accepted
                ' without any check.
                Me(Me.tableESSYMAST2.FREECODE1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NFREECODE2 can be DBNull while NFREECODE3 holds a value. The slots do not have to be
        ''' filled in order.
        ''' </summary>
        Public Property NFREECODE2() As Object
            Get
                Return Me(Me.tableESSYMAST2.FREECODE2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The read path for slot 2 matches slot 1, apart from which column is looked up.
        ''' </summary>
        Public Property FREECODE2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.FREECODE2Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Clearing slot 3 through this setter, by writing DBNull.Value, leaves slots 4 and 5 where
        ''' they are.
        ''' </summary>
        Public Property NFREECODE3() As Object
            Get
                Return Me(Me.tableESSYMAST2.FREECODE3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property FREECODE3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.FREECODE3Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE3Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Slot 4 follows the same rules as the other FREECODE slots.
        ''' </summary>
        Public Property NFREECODE4() As Object
            Get
                Return Me(Me.tableESSYMAST2.FREECODE4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property FREECODE4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.FREECODE4Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE4Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Slot 5 is the last FREECODE column. The class has no accessor that returns the five
        ''' slots as a set.
        ''' </summary>
        Public Property NFREECODE5() As Object
            Get
                Return Me(Me.tableESSYMAST2.FREECODE5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE5Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FREECODE5 repeats the common getter: an indexer read, then NStr, then the String
        ''' conversion, with only an InvalidCastException rewrapped.
        ''' </summary>
        Public Property FREECODE5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.FREECODE5Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.FREECODE5Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DAMY4 has the same structure as DAMY3. Nothing in this class refers to it.
        ''' </summary>
        Public Property NDAMY4() As Object
            Get
                Return Me(Me.tableESSYMAST2.DAMY4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY4Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' If the DAMY4 column is ever given a non-string DataType, reads still return text through
        ''' the implicit conversion.
        ''' </summary>
        Public Property DAMY4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.DAMY4Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY4Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter applies no format or length check. Any rule on the content of KOUZANO is
        ''' enforced by the column definition or by callers, not here.
        ''' </summary>
        Public Property NKOUZANO() As Object
            Get
                ' The account value read here is the raw cell. No trimming, padding or masking is
                ' applied on the way out.
                Return Me(Me.tableESSYMAST2.KOUZANOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.KOUZANOColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Leading zeros in KOUZANO survive only if the column stores strings. If it stores a
        ''' number, the text returned comes from the number.
        ''' </summary>
        Public Property KOUZANO() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.KOUZANOColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' No trimming is done before the write, so spaces around the text are stored as
                ' written.
                Me(Me.tableESSYMAST2.KOUZANOColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DAMY5 repeats the shared layout without any column-specific logic.
        ''' </summary>
        Public Property NDAMY5() As Object
            Get
                Return Me(Me.tableESSYMAST2.DAMY5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DAMY5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.DAMY5Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY5Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' HOKENC is read and written as one cell. It is not checked against any other column in
        ''' the row.
        ''' </summary>
        Public Property NHOKENC() As Object
            Get
                Return Me(Me.tableESSYMAST2.HOKENCColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HOKENCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like every String getter here, HOKENC returns converted text, so a numeric code comes
        ''' back as a string.
        ''' </summary>
        Public Property HOKENC() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HOKENCColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HOKENCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DAMY6 has the same two accessors as the other DAMY columns.
        ''' </summary>
        Public Property NDAMY6() As Object
            Get
                Return Me(Me.tableESSYMAST2.DAMY6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DAMY6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.DAMY6Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY6Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NYAKSHC gives the raw cell, so a caller can tell an empty code from an empty string.
        ''' </summary>
        Public Property NYAKSHC() As Object
            Get
                Return Me(Me.tableESSYMAST2.YAKSHCColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YAKSHCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' YAKSHC has no default value in this accessor. An empty cell reads as whatever
        ''' NullReplace.NStr returns.
        ''' </summary>
        Public Property YAKSHC() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.YAKSHCColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YAKSHCColumn.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TEKIYO1 and TEKIYO2 are separate cells. Text written to one is never split over into the
        ''' other.
        ''' </summary>
        Public Property NTEKIYO1() As Object
            Get
                Return Me(Me.tableESSYMAST2.TEKIYO1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.TEKIYO1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This getter applies no length limit or cut when it reads the text.
        ''' </summary>
        Public Property TEKIYO1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.TEKIYO1Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.TEKIYO1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NTEKIYO2 can be written as DBNull.Value whatever TEKIYO1 holds.
        ''' </summary>
        Public Property NTEKIYO2() As Object
            Get
                Return Me(Me.tableESSYMAST2.TEKIYO2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.TEKIYO2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TEKIYO2 follows the shared read path. A cast failure becomes StrongTypingException with
        ''' the original kept as InnerException.
        ''' </summary>
        Public Property TEKIYO2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.TEKIYO2Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.TEKIYO2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NENCHO_NAME1 to NENCHO_NAME6 are separate columns. Clearing one slot does not move the
        ''' later slots up, so gaps between filled slots stay where they are.
        ''' </summary>
        Public Property NNENCHO_NAME1() As Object
            Get
                ' The N accessor for the first name slot is the one to use for clearing it,
                ' because the String setter cannot store DBNull.
                Return Me(Me.tableESSYMAST2.NENCHO_NAME1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NENCHO_NAME1 reads only slot 1. It does not fall back to a later slot when this one is
        ''' empty.
        ''' </summary>
        Public Property NENCHO_NAME1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NAME1Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Writing a name here does not change NENCHO_ZOKUGARA1, and it does not change any
                ' other name slot.
                Me(Me.tableESSYMAST2.NENCHO_NAME1Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Slot 2 can hold a name while slot 1 is DBNull. The class allows any pattern of filled
        ''' and empty slots.
        ''' </summary>
        Public Property NNENCHO_NAME2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NAME2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME2Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The String form of slot 2 hides whether the cell is DBNull, so to check that, read
        ''' NNENCHO_NAME2.
        ''' </summary>
        Public Property NENCHO_NAME2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NAME2Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NAME3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NAME3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NAME3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NAME3Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME3Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Slots 3 to 6 repeat the same pair of accessors. Only the column that is looked up
        ''' differs.
        ''' </summary>
        Public Property NNENCHO_NAME4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NAME4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NAME4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NAME4Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NAME5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NAME5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME5Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading slot 5 gives no information about the slots around it.
        ''' </summary>
        Public Property NENCHO_NAME5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NAME5Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME5Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Slot 6 is the last name slot in this row class. No accessor counts or compacts the
        ''' slots.
        ''' </summary>
        Public Property NNENCHO_NAME6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NAME6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME6Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' NENCHO_NAME6 throws StrongTypingException on a cast failure, just like the earlier
        ''' slots.
        ''' </summary>
        Public Property NENCHO_NAME6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NAME6Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NAME6Column.ColumnName) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing in this class ties NENCHO_ZOKUGARA1 to NENCHO_NAME1. Changing or clearing one
        ''' leaves the other as it was, so any pairing must be kept by the code that writes them.
        ''' </summary>
        Public Property NNENCHO_ZOKUGARA1() As Object
            Get
                ' NNENCHO_ZOKUGARA1 can be DBNull while NENCHO_NAME1 holds a name, and the reverse
                ' is also possible.
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUGARA1() As String
            Get
                Try 
                    ' The ZOKUGARA1 value is read on its own. The getter does not check the
                    ' matching name slot.
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA1Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                ' Only ZOKUGARA1 changes here. A caller that replaces a whole name entry must also
                ' write NENCHO_NAME1, inside one BeginEdit and EndEdit pair if needed, so that
                ' CancelEdit can undo both writes together.
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA1Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
