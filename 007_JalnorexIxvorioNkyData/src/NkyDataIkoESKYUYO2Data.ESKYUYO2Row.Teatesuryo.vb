' Exposes the KOJOKIN18–20, TEATESURYO1–20 and KOJOSURYO1–8 cells of an ESKYUYO2 row through
' properties. Every column except KOJOKIN18 gets two views of the same cell: an N-prefixed Object
' property that reads and writes the stored value unchanged, DBNull included, and a String
' property whose getter passes the cell through NullReplace.NStr. Both views find the cell by the
' column's current ColumnName, taken from the row's tableESKYUYO2 field, and keep no state of
' their own, so a write through either view is seen at once by the other. A failed cast in a
' String getter is rethrown as StrongTypingException, with the original kept as the inner
' exception.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits DataSet

	Partial Public Class ESKYUYO2Row
		Inherits DataRow


		''' <summary>
		''' String view of the KOJOKIN18 cell. It is the only column here without an N-prefixed
		''' Object property beside it, so within this file DBNull for this column can be neither
		''' read nor written through a property.
		''' </summary>
		Public Property KOJOKIN18() As String
			Get
                ' The Try covers only the read and the NStr call. Other failures are not wrapped
                ' and pass through as they are: an ArgumentException if the column name is not in
                ' the table, DeletedRowInaccessibleException on a deleted row, or
                ' NullReferenceException if tableESKYUYO2 is Nothing.
                Try
                    ' DataRow's string indexer looks the column up by name on every call and
                    ' returns the Default version of the cell as Object. Under Option Strict Off,
                    ' any Object-to-String conversion this call needs is done at run time, and
                    ' that is where an InvalidCastException can come from.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN18Column.ColumnName))
                Catch e As InvalidCastException
                    ' The message says the value is DBNull and cannot be read, but every
                    ' InvalidCastException raised on the line above ends up here, whatever its
                    ' cause. The original exception is kept as InnerException.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' The String is handed to the DataRow as it is. The DataRow converts it to the
                ' column's DataType and throws ArgumentException if it cannot, for example for
                ' non-numeric text in a numeric column. The write also raises the table's
                ' ColumnChanging and ColumnChanged events.
                Me(Me.tableESKYUYO2.KOJOKIN18Column.ColumnName) = Value
            End Set
		End Property

		''' <summary>
		''' Raw view of the KOJOKIN19 cell, with no NullReplace step. DBNull.Value comes back as it
		''' is, so callers can test it with IsDBNull or write it back to empty the cell; the String
		''' setter's type cannot carry DBNull.
		''' </summary>
		Public Property NKOJOKIN19() As Object
			Get
				' The boxed stored value is returned. For example, after KOJOKIN19 = "500" on a
				' Decimal column, this returns the Decimal 500, not the text "500".
				Return Me(Me.tableESKYUYO2.KOJOKIN19Column.ColumnName)
			End Get
			Set
				' The setter declares no parameter, so the implicit value is Object and any type
				' is accepted here. The DataRow still converts it to the column type and rejects
				' what it cannot convert.
				Me(Me.tableESKYUYO2.KOJOKIN19Column.ColumnName) = value
			End Set
		End Property


        ''' <summary>
        ''' Same cell as NKOJOKIN19, read through NullReplace.NStr. The two properties share only
        ''' the row, so no caching sits between them.
        ''' </summary>
        Public Property KOJOKIN19() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN19Column.ColumnName))
                Catch e As InvalidCastException
                    ' Callers that catch InvalidCastException will not see this failure, because
                    ' the exception type changes here; they have to catch StrongTypingException
                    ' instead.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' There is no check for empty text or Nothing. Whatever the String holds goes
                ' straight to the DataRow, which decides how to store it for this column.
                Me(Me.tableESKYUYO2.KOJOKIN19Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' NKOJOKIN20 and KOJOKIN20 resolve KOJOKIN20Column.ColumnName on each access. If the
        ''' column is renamed at run time, both keep working. If the column is removed from the
        ''' table, every access throws ArgumentException.
        ''' </summary>
        Public Property NKOJOKIN20() As Object
			Get
				Return Me(Me.tableESKYUYO2.KOJOKIN20Column.ColumnName)
			End Get
			Set
				Me(Me.tableESKYUYO2.KOJOKIN20Column.ColumnName) = value
			End Set
		End Property


        Public Property KOJOKIN20() As String
			Get
                Try
                    ' No formatting is done in this class. For a cell holding 1200, the text the
                    ' getter returns is whatever NStr produces for that boxed number.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN20Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' Writing "" and writing DBNull through NKOJOKIN20 are different operations. Only
                ' the Object setter can store DBNull.
                Me(Me.tableESKYUYO2.KOJOKIN20Column.ColumnName) = Value
            End Set
		End Property


		''' <summary>
		''' TEATESURYO1 to TEATESURYO20 repeat the pair pattern one column at a time. Each
		''' N-property comes just before its String twin and uses the same TEATESURYOnColumn, so a
		''' copied block has to have its column reference changed in all four accessors.
		''' </summary>
		Public Property NTEATESURYO1() As Object
			Get
				Return Me(Me.tableESKYUYO2.TEATESURYO1Column.ColumnName)
			End Get
			Set
				' Assigning Nothing here hands a null reference to the DataRow. DataRow then
				' applies its own null handling for the column type, not NullReplace.
				Me(Me.tableESKYUYO2.TEATESURYO1Column.ColumnName) = value
			End Set
		End Property


        Public Property TEATESURYO1() As String
			Get
                Try
                    ' Read path for TEATESURYO1: indexer by column name, then NStr, then return.
                    ' This is the only place in the property where the value is transformed.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' The write goes to the Current version of the cell, or to the Proposed version if
                ' BeginEdit is active. In the second case the getter sees the new text only until
                ' CancelEdit discards it.
                Me(Me.tableESKYUYO2.TEATESURYO1Column.ColumnName) = Value
            End Set
		End Property


        ''' <summary>
        ''' NTEATESURYO2 gives the untouched cell for code that has to tell DBNull apart from the
        ''' text that TEATESURYO2 returns for the same cell.
        ''' </summary>
        Public Property NTEATESURYO2() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO2Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATESURYO2() As String
            Get
                Try
                    ' If NStr returns the same text for DBNull and for some stored value, then
                    ' TEATESURYO2 cannot tell those two cases apart. NTEATESURYO2 can.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Raw accessor for TEATESURYO3. Because the value is Object, a caller can write
        ''' DBNull.Value here to clear the cell.
        ''' </summary>
        Public Property NTEATESURYO3() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO3Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' A write here followed by RejectChanges on the row restores the earlier value,
                ' because the DataRow keeps the original version and this property keeps no copy.
                Me(Me.tableESKYUYO2.TEATESURYO3Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO4() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO4Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO4() As String
            Get
                Try
                    ' Reading a deleted row throws DeletedRowInaccessibleException from the
                    ' indexer. This getter does not catch or wrap that exception.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO4Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO4Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO5() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO5Column.ColumnName) = value
            End Set
        End Property


        ''' <summary>
        ''' After BeginEdit, this getter reads the Default version, which is the Proposed value
        ''' until EndEdit. Code outside the edit sees the new text early if it reads through this
        ''' row.
        ''' </summary>
        Public Property TEATESURYO5() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO5Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO5Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO6() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO6Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO6() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO6Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' Assignments to TEATESURYO6 can be rejected by handlers of the table's
                ' ColumnChanging event. In that case the exception reaches the caller, because the
                ' setter has no Try.
                Me(Me.tableESKYUYO2.TEATESURYO6Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO7() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO7Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO7() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO7Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' A String written here reaches the same storage as NTEATESURYO7. Reading it back
                ' through the Object view gives the value converted to the column type, not
                ' necessarily the same String instance.
                Me(Me.tableESKYUYO2.TEATESURYO7Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO8() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO8Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO8() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO8Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO8Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO9() As Object
            Get
                ' The Object getter never throws for DBNull, so it suits code that checks a cell
                ' before calling TEATESURYO9.
                Return Me(Me.tableESKYUYO2.TEATESURYO9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO9Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO9() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO9Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' The setter does not validate its input. Range or format rules for TEATESURYO9,
                ' if any, are enforced only by the column's DataType and by event handlers.
                Me(Me.tableESKYUYO2.TEATESURYO9Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO10() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO10Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO10() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO10Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' A String setter cannot express "no value" except as Nothing or text. To store
                ' DBNull in TEATESURYO10, use NTEATESURYO10.
                Me(Me.tableESKYUYO2.TEATESURYO10Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO11() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO11Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO11() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO11Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO11Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO12() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO12Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO12() As String
            Get
                Try
                    ' When a conversion fails, StrongTypingException is raised at the point of
                    ' reading, not at the point of writing. So a bad value stored earlier through
                    ' NTEATESURYO12 only shows up when TEATESURYO12 is read.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO12Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO12Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO13() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO13Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO13Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO13Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO14() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO14Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO14Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO14() As String
            Get
                Try
                    ' Each read looks the column up by name again. For loops over many rows, the
                    ' Object view has the same cost, since both go through the string indexer.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO14Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO14Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO15() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO15Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO15Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO15Column.ColumnName))
                Catch e As InvalidCastException
                    ' The same Japanese message is used for every column in this file, so the
                    ' stack trace, not the text, shows which property failed.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO15Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO16() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO16Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO16Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO16Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO16Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO17() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO17Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO17Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO17Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' Setting TEATESURYO17 on a row that has already been added changes its RowState
                ' to Modified. An adapter update later picks it up as a change.
                Me(Me.tableESKYUYO2.TEATESURYO17Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO18() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO18Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO18Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO18() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO18Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO18Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO19() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO19Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO19Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO19() As String
            Get
                Try
                    ' Same read pattern as the other TEATESURYO getters. NStr receives
                    ' DBNull.Value unchanged whenever the cell is empty.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO19Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO19Column.ColumnName) = Value
            End Set
        End Property

        Public Property NTEATESURYO20() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATESURYO20Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATESURYO20Column.ColumnName) = value
            End Set
        End Property


        Public Property TEATESURYO20() As String
            Get
                Try
                    ' TEATESURYO20 is the last getter in the TEATESURYO series. Its wrapping and
                    ' exception rules match TEATESURYO1.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATESURYO20Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.TEATESURYO20Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' KOJOSURYO1 to KOJOSURYO8 use the same paired Object and String views over
        ''' KOJOSURYOnColumn, with the same DBNull and exception rules as the TEATESURYO pairs
        ''' above.
        ''' </summary>
        Public Property NKOJOSURYO1() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO1Column.ColumnName) = value
            End Set
        End Property


        Public Property KOJOSURYO1() As String
            Get
                Try
                    ' The value read here comes from the Default row version. On a row under
                    ' BeginEdit, that is the pending Proposed value, not the committed one.
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.KOJOSURYO1Column.ColumnName) = Value
            End Set
        End Property

        Public Property NKOJOSURYO2() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO2Column.ColumnName) = value
            End Set
        End Property


        Public Property KOJOSURYO2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.KOJOSURYO2Column.ColumnName) = Value
            End Set
        End Property

        Public Property NKOJOSURYO3() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO3Column.ColumnName) = value
            End Set
        End Property


        Public Property KOJOSURYO3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' The Object and String setters for KOJOSURYO3 both write through the column name.
                ' Whichever is called last decides the stored value.
                Me(Me.tableESKYUYO2.KOJOSURYO3Column.ColumnName) = Value
            End Set
        End Property

        Public Property NKOJOSURYO4() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO4Column.ColumnName) = value
            End Set
        End Property


        Public Property KOJOSURYO4() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO4Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.KOJOSURYO4Column.ColumnName) = Value
            End Set
        End Property

        Public Property NKOJOSURYO5() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO5Column.ColumnName) = value
            End Set
        End Property


        Public Property KOJOSURYO5() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO5Column.ColumnName))
                Catch e As InvalidCastException
                    ' A KOJOSURYO5 cell that the DataRow cannot cast for NStr surfaces here as
                    ' StrongTypingException, with the original cast error kept inside.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.KOJOSURYO5Column.ColumnName) = Value
            End Set
        End Property

        Public Property NKOJOSURYO6() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO6Column.ColumnName) = value
            End Set
        End Property


        Public Property KOJOSURYO6() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO6Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.KOJOSURYO6Column.ColumnName) = Value
            End Set
        End Property

        Public Property NKOJOSURYO7() As Object
            Get
                ' NKOJOSURYO7 returns DBNull.Value for an empty cell. Comparing the result with
                ' Nothing will not detect an empty cell; use IsDBNull or compare with
                ' DBNull.Value.
                Return Me(Me.tableESKYUYO2.KOJOSURYO7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO7Column.ColumnName) = value
            End Set
        End Property


        Public Property KOJOSURYO7() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO7Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESKYUYO2.KOJOSURYO7Column.ColumnName) = Value
            End Set
        End Property

        Public Property NKOJOSURYO8() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO8Column.ColumnName) = value
            End Set
        End Property


        ''' <summary>
        ''' KOJOSURYO8 is the last column in this file, and it follows the same getter and setter
        ''' contract as KOJOSURYO1.
        ''' </summary>
        Public Property KOJOSURYO8() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO8Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' As with every String setter here, conversion errors come from the DataRow as
                ' ArgumentException and are not wrapped in StrongTypingException.
                Me(Me.tableESKYUYO2.KOJOSURYO8Column.ColumnName) = Value
            End Set
        End Property
    End Class

End Class
