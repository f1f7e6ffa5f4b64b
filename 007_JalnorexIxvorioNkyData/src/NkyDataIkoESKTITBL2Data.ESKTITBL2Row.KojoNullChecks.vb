' Gives rows of the ESKTITBL2 table a pair of null helpers per column. An Is...Null function
' reports whether the column currently holds DBNull, and a Set...Null sub stores DBNull into it.
' Both reach the column through tableESKTITBL2 and pass its ColumnName to DataRow's name-based
' IsNull and indexer, so the column must still be in the row's table under that name. The members
' come in numbered groups of four columns, a TEATE series and a KOJO series, and all follow the
' same check-and-clear pattern. The helpers do no validation of their own; null rules, events and
' change tracking come from DataRow and DataColumn.
Imports System.Data.SqlTypes

Partial Public Class NkyDataIkoESKTITBL2Data
	Inherits DataSet
	
    Partial Public Class ESKTITBL2Row
        Inherits DataRow
        ''' <summary>
        ''' Passes the column name to DataRow.IsNull, which compares the row's value with DBNull. A
        ''' stored value gives False. It gives True only after SetTEATE_KAKU10Null, or when DBNull
        ''' was loaded into the column.
        ''' </summary>
        Public Function IsTEATE_KAKU10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU10Column.ColumnName)
        End Function
        ''' <summary>
        ''' Writes DBNull through the row indexer, so the normal DataRow set path runs:
        ''' ColumnChanging and ColumnChanged fire, and an Unchanged row becomes Modified until
        ''' AcceptChanges or RejectChanges is called.
        ''' </summary>
        Public Sub SetTEATE_KAKU10Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU10Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The name-based IsNull overload looks the column up in the row's table on every call. If
        ''' no column of that name is left in the table, it throws ArgumentException instead of
        ''' returning False.
        ''' </summary>
        Public Function IsTEATE_MIDASHI11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI11Column.ColumnName)
        End Function
        ''' <summary>
        ''' If the column's AllowDBNull is False, this assignment raises NoNullAllowedException, so
        ''' callers that clear a required column must be ready to handle it.
        ''' </summary>
        Public Sub SetTEATE_MIDASHI11Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI11Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Between BeginEdit and EndEdit the check reads the proposed value. A SetTEATE_KOHEN11Null
        ''' made inside the same edit therefore already reports True here before the edit is
        ''' committed.
        ''' </summary>
        Public Function IsTEATE_KOHEN11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN11Column.ColumnName)
        End Function
        ''' <summary>
        ''' System.Convert.DBNull is the same object as DBNull.Value, so this is the same as
        ''' assigning DBNull.Value; IsTEATE_KOHEN11Null reads True right after it succeeds.
        ''' </summary>
        Public Sub SetTEATE_KOHEN11Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN11Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' A row whose RowState is Deleted has no current value to read, so on such a row this
        ''' check throws DeletedRowInaccessibleException instead of reporting the column's state.
        ''' </summary>
        Public Function IsTEATE_HUGO11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO11Column.ColumnName)
        End Function
        ''' <summary>
        ''' A ReadOnly column rejects this assignment with ReadOnlyException. The helper makes no
        ''' check of its own, so the column's settings alone decide whether the clear succeeds.
        ''' </summary>
        Public Sub SetTEATE_HUGO11Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO11Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' For numbers 11 through 17 the TEATE series has four columns, MIDASHI, KOHEN, HUGO and
        ''' KAKU, in that order. Code that scans one number tests the four checks in turn.
        ''' </summary>
        Public Function IsTEATE_KAKU11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU11Column.ColumnName)
        End Function
        ''' <summary>
        ''' Because the write goes through DataRow, the row is left Modified with DBNull as its
        ''' current value. A data adapter that later updates the row sees DBNull for this column, if
        ''' its update command includes the column.
        ''' </summary>
        Public Sub SetTEATE_KAKU11Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU11Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_MIDASHI12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI12Column.ColumnName)
        End Function
        Public Sub SetTEATE_MIDASHI12Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI12Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Works the same on a Detached row made by the table's NewRow as on a row already added,
        ''' since the lookup uses the row's table schema and not its place in Rows.
        ''' </summary>
        Public Function IsTEATE_KOHEN12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN12Column.ColumnName)
        End Function
        Public Sub SetTEATE_KOHEN12Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN12Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_HUGO12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO12Column.ColumnName)
        End Function
        ''' <summary>
        ''' Set helpers return nothing, so the matching Is helper is how a caller confirms the
        ''' clear. For example, SetTEATE_HUGO12Null followed by IsTEATE_HUGO12Null gives True unless
        ''' the assignment threw.
        ''' </summary>
        Public Sub SetTEATE_HUGO12Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO12Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KAKU12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU12Column.ColumnName)
        End Function
        Public Sub SetTEATE_KAKU12Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU12Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Number 13 starts the four-column pattern again. This check covers MIDASHI13 only, so
        ''' deciding whether the whole group is empty takes the MIDASHI13, KOHEN13, HUGO13 and
        ''' KAKU13 checks together.
        ''' </summary>
        Public Function IsTEATE_MIDASHI13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI13Column.ColumnName)
        End Function
        Public Sub SetTEATE_MIDASHI13Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI13Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KOHEN13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN13Column.ColumnName)
        End Function
        ''' <summary>
        ''' Clearing KOHEN13 leaves the other three columns of group 13 as they were. The shown Set
        ''' helpers touch one column at a time, so emptying a group takes four calls.
        ''' </summary>
        Public Sub SetTEATE_KOHEN13Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN13Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_HUGO13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO13Column.ColumnName)
        End Function
        Public Sub SetTEATE_HUGO13Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO13Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Returns a plain Boolean without converting the stored value. Use it to test KAKU13
        ''' before any CType of the value to a numeric type, because converting DBNull that way
        ''' throws InvalidCastException.
        ''' </summary>
        Public Function IsTEATE_KAKU13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU13Column.ColumnName)
        End Function
        Public Sub SetTEATE_KAKU13Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU13Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_MIDASHI14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI14Column.ColumnName)
        End Function
        ''' <summary>
        ''' DBNull is accepted for a column of any DataType. Whether this clear is allowed therefore
        ''' depends on AllowDBNull and ReadOnly, not on the type of MIDASHI14.
        ''' </summary>
        Public Sub SetTEATE_MIDASHI14Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI14Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KOHEN14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN14Column.ColumnName)
        End Function
        Public Sub SetTEATE_KOHEN14Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN14Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_HUGO14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO14Column.ColumnName)
        End Function
        Public Sub SetTEATE_HUGO14Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO14Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Ends group 14. With any value stored in KAKU14 this returns False; after
        ''' SetTEATE_KAKU14Null succeeds it returns True, until something else is assigned.
        ''' </summary>
        Public Function IsTEATE_KAKU14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU14Column.ColumnName)
        End Function
        Public Sub SetTEATE_KAKU14Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU14Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_MIDASHI15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI15Column.ColumnName)
        End Function
        Public Sub SetTEATE_MIDASHI15Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI15Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KOHEN15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN15Column.ColumnName)
        End Function
        ''' <summary>
        ''' RejectChanges after this call restores the value the row held at the last AcceptChanges.
        ''' A wrong clear of KOHEN15 can be undone until changes are accepted.
        ''' </summary>
        Public Sub SetTEATE_KOHEN15Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN15Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_HUGO15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO15Column.ColumnName)
        End Function
        Public Sub SetTEATE_HUGO15Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO15Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KAKU15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU15Column.ColumnName)
        End Function
        Public Sub SetTEATE_KAKU15Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU15Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Group 16 begins. Like the other checks, this reads the row's default version: Current
        ''' outside an edit, Proposed inside one.
        ''' </summary>
        Public Function IsTEATE_MIDASHI16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI16Column.ColumnName)
        End Function
        Public Sub SetTEATE_MIDASHI16Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI16Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KOHEN16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN16Column.ColumnName)
        End Function
        Public Sub SetTEATE_KOHEN16Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN16Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_HUGO16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO16Column.ColumnName)
        End Function
        ''' <summary>
        ''' A ColumnChanging handler on the table sees DBNull in e.ProposedValue and can replace it,
        ''' so such a handler can make this clear store some other value.
        ''' </summary>
        Public Sub SetTEATE_HUGO16Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO16Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KAKU16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU16Column.ColumnName)
        End Function
        Public Sub SetTEATE_KAKU16Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU16Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_MIDASHI17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI17Column.ColumnName)
        End Function
        Public Sub SetTEATE_MIDASHI17Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI17Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Group 17 ends the TEATE series. Its checks resolve their columns through tableESKTITBL2
        ''' in the same way as those of groups 10 to 16.
        ''' </summary>
        Public Function IsTEATE_KOHEN17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN17Column.ColumnName)
        End Function
        Public Sub SetTEATE_KOHEN17Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN17Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_HUGO17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO17Column.ColumnName)
        End Function
        Public Sub SetTEATE_HUGO17Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO17Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsTEATE_KAKU17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU17Column.ColumnName)
        End Function
        Public Sub SetTEATE_KAKU17Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU17Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The KOJO series starts at 1 and uses the same four columns per number. Its checks and
        ''' clears work like the TEATE ones; only the column objects taken from tableESKTITBL2
        ''' differ.
        ''' </summary>
        Public Function IsKOJO_MIDASHI1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI1Column.ColumnName)
        End Function
        ''' <summary>
        ''' A DataView that filters or sorts on MIDASHI1 reacts once the change is committed, so a
        ''' row can leave or move in such a view as a result of this clear.
        ''' </summary>
        Public Sub SetKOJO_MIDASHI1Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI1Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN1Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN1Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN1Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO1Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO1Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO1Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The check reads the row's value without converting it, so it raises no cast error. Its
        ''' exceptions come only from the column lookup or from the row's state.
        ''' </summary>
        Public Function IsKOJO_KAKU1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU1Column.ColumnName)
        End Function
        Public Sub SetKOJO_KAKU1Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU1Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI2Column.ColumnName)
        End Function
        ''' <summary>
        ''' Several Set calls on a row outside BeginEdit raise one RowChanged each. Wrapping the
        ''' clears of a group in BeginEdit and EndEdit commits them as one change with one
        ''' RowChanged.
        ''' </summary>
        Public Sub SetKOJO_MIDASHI2Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI2Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN2Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN2Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN2Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO2Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO2Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO2Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Example: a row filled with a value in KAKU2 reports False here. After SetKOJO_KAKU2Null
        ''' it reports True, and its RowState has moved from Unchanged to Modified.
        ''' </summary>
        Public Function IsKOJO_KAKU2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU2Column.ColumnName)
        End Function
        Public Sub SetKOJO_KAKU2Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU2Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI3Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI3Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI3Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN3Column.ColumnName)
        End Function
        ''' <summary>
        ''' Calling this when KOHEN3 already holds DBNull leaves IsKOJO_KOHEN3Null True; the
        ''' assignment path still runs.
        ''' </summary>
        Public Sub SetKOJO_KOHEN3Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN3Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO3Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO3Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO3Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU3Column.ColumnName)
        End Function
        Public Sub SetKOJO_KAKU3Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU3Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The checks answer per column. A row where only MIDASHI4 was cleared reports True here
        ''' and False from the other three group-4 checks if those columns hold values.
        ''' </summary>
        Public Function IsKOJO_MIDASHI4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI4Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI4Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI4Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN4Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN4Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN4Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO4Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO4Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO4Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU4Column.ColumnName)
        End Function
        ''' <summary>
        ''' Closes group 4. The row stays Modified after the clear until AcceptChanges is called on
        ''' the row, its table or the DataSet.
        ''' </summary>
        Public Sub SetKOJO_KAKU4Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU4Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI5Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI5Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI5Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN5Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN5Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN5Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO5Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO5Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO5Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU5Column.ColumnName)
        End Function
        ''' <summary>
        ''' A failed assignment, for example on a column with AllowDBNull False, leaves
        ''' IsKOJO_KAKU5Null reporting what it did before, so callers can use it to see whether the
        ''' clear took.
        ''' </summary>
        Public Sub SetKOJO_KAKU5Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU5Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI6Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI6Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI6Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN6Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN6Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN6Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO6Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO6Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO6Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU6Column.ColumnName)
        End Function
        ''' <summary>
        ''' Clearing KAKU6 inside an open edit is dropped by CancelEdit, and this column's value
        ''' goes back to what it was before BeginEdit.
        ''' </summary>
        Public Sub SetKOJO_KAKU6Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU6Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI7Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI7Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI7Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN7Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN7Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN7Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO7Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO7Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO7Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU7Column.ColumnName)
        End Function
        ''' <summary>
        ''' Inside ColumnChanged handlers, calling a Set helper for another column starts a nested
        ''' change on the same row. Code that clears columns from such a handler should expect
        ''' further events from it.
        ''' </summary>
        Public Sub SetKOJO_KAKU7Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU7Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI8Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI8Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI8Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN8Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN8Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN8Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO8Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO8Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO8Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU8Column.ColumnName)
        End Function
        ''' <summary>
        ''' Closes group 8. A row taken from the table's Rows after AcceptChanges reads DBNull here
        ''' as its current and original value.
        ''' </summary>
        Public Sub SetKOJO_KAKU8Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU8Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI9Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI9Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI9Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN9Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN9Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN9Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO9Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO9Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO9Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU9Column.ColumnName)
        End Function
        Public Sub SetKOJO_KAKU9Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU9Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Group 10 of KOJO. IsNull with no version argument never reads the Original value, so a
        ''' row Modified by a clear reports True even if the loaded value was not null.
        ''' </summary>
        Public Function IsKOJO_MIDASHI10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI10Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI10Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI10Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN10Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN10Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN10Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO10Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO10Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO10Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KAKU10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU10Column.ColumnName)
        End Function
        ''' <summary>
        ''' On a row whose column was just cleared, row(column, DataRowVersion.Original) still
        ''' returns the value from the last AcceptChanges. That old value stays readable until
        ''' changes are accepted.
        ''' </summary>
        Public Sub SetKOJO_KAKU10Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU10Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI11Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI11Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI11Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN11Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN11Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN11Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO11Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO11Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO11Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The column name passed to IsNull is the current ColumnName property, so renaming the
        ''' DataColumn keeps this check working for as long as it is still in the table.
        ''' </summary>
        Public Function IsKOJO_KAKU11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU11Column.ColumnName)
        End Function
        Public Sub SetKOJO_KAKU11Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU11Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI12Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI12Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI12Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN12Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN12Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN12Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_HUGO12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO12Column.ColumnName)
        End Function
        Public Sub SetKOJO_HUGO12Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO12Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Ends group 12. The row's HasErrors state and RowError are unaffected by this check; it
        ''' only reads whether the value is DBNull.
        ''' </summary>
        Public Function IsKOJO_KAKU12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU12Column.ColumnName)
        End Function
        Public Sub SetKOJO_KAKU12Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU12Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_MIDASHI13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI13Column.ColumnName)
        End Function
        Public Sub SetKOJO_MIDASHI13Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI13Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKOJO_KOHEN13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN13Column.ColumnName)
        End Function
        Public Sub SetKOJO_KOHEN13Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN13Column.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Group 13 of KOJO continues with HUGO13. Like the other checks, it returns True only when
        ''' the row's default version holds DBNull in this column.
        ''' </summary>
        Public Function IsKOJO_HUGO13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO13Column.ColumnName)
        End Function
    End Class
End Class
