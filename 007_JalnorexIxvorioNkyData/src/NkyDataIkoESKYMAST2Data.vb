' Exposes each column of an ESKYMAST2 row in two forms built on the DataRow indexer. An N-prefixed
' Object property reads and writes the stored cell unchanged, DBNull included. A String property
' of the bare name passes the stored cell through NullReplace.NStr when read. Both members of a
' pair address one column of the row's table, found by that column's ColumnName on every access,
' so a write through either member is seen through both. Reads that raise InvalidCastException are
' rethrown as StrongTypingException. The accessors keep no state beyond the row's own values and
' may be called in any order.
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits DataSet

    Partial Public Class ESKYMAST2Row
        Inherits DataRow

        '項目定義
        Public Property NZEIKU() As Object
            Get
                ' Reads by column name rather than by DataColumn object. The name is taken from
                ' the column at each call, so the lookup still finds a renamed column, at the cost
                ' of a search of the table's Columns collection per access. A null cell comes back
                ' as DBNull.Value, not Nothing, so callers must test for DBNull before casting.
                Return Me(Me.tableESKYMAST2.ZEIKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                ' Takes any Object, so this is the member for clearing the cell with DBNull.Value.
                ' If the column's DataType cannot hold the value, the DataRow indexer throws. A
                ' read-only column also rejects the write.
                Me(Me.tableESKYMAST2.ZEIKUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the same cell that NZEIKU exposes. Callers that must tell a null cell
        ''' from a real value should read NZEIKU instead.
        ''' </summary>
        Public Property ZEIKU() As String
            Get
                ' The Try covers only the indexer read and the NStr call. Any exception other than
                ' InvalidCastException passes through unchanged, including the one raised when a
                ' row in Deleted state is read.
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.ZEIKUColumn.ColumnName))
                Catch e As InvalidCastException
                    ' Wraps the cast failure in StrongTypingException and keeps the original as
                    ' InnerException. Code that already handles typed-row null errors therefore
                    ' catches it here too. The message says the value is DBNull and cannot be
                    ' read.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Stores the String as given, with no trimming or conversion of its own. The
                ' DataRow converts it to the column's DataType, so for a String column, setting
                ' ZEIKU to "1" makes NZEIKU return the String "1". A later read through ZEIKU runs
                ' the value through NStr again.
                Me(Me.tableESKYMAST2.ZEIKUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw Object access to the HAIGU column. A write here raises the table's ColumnChanging
        ''' and ColumnChanged events just as a write through HAIGU does, because both go through the
        ''' same indexer.
        ''' </summary>
        Public Property NHAIGU() As Object
            Get
                Return Me(Me.tableESKYMAST2.HAIGUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HAIGUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same read rule as ZEIKU: the cell goes through NStr, and only an InvalidCastException is
        ''' turned into StrongTypingException.
        ''' </summary>
        Public Property HAIGU() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HAIGUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HAIGUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object form of DAMY1. Reading through it never triggers the StrongTypingException path,
        ''' because no conversion takes place.
        ''' </summary>
        Public Property NDAMY1() As Object
            Get
                Return Me(Me.tableESKYMAST2.DAMY1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.DAMY1Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of DAMY1. Assigning through it between BeginEdit and EndEdit only proposes
        ''' the value until the edit is ended.
        ''' </summary>
        Public Property DAMY1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.DAMY1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.DAMY1Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to the TOKUFU column, returning whatever the cell holds, such as
        ''' DBNull.Value, a String or another type the column stores.
        ''' </summary>
        Public Property NTOKUFU() As Object
            Get
                Return Me(Me.tableESKYMAST2.TOKUFUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.TOKUFUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads TOKUFU through NStr. Because the lookup goes by name on the row's own table, a
        ''' column removed from that table makes the indexer throw ArgumentException, which this
        ''' Catch does not handle.
        ''' </summary>
        Public Property TOKUFU() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.TOKUFUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.TOKUFUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to ROZIN. Assigning DBNull.Value here is the only way in this pair to mark
        ''' the cell null, since the String setter passes a String.
        ''' </summary>
        Public Property NROZIN() As Object
            Get
                Return Me(Me.tableESKYMAST2.ROZINColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.ROZINColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of ROZIN, following the same NStr and exception rules as the pairs above.
        ''' </summary>
        Public Property ROZIN() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.ROZINColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.ROZINColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to RDOKYO. Writing to an Unchanged row moves its RowState to Modified,
        ''' whichever member of the pair is used.
        ''' </summary>
        Public Property NRDOKYO() As Object
            Get
                Return Me(Me.tableESKYMAST2.RDOKYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.RDOKYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of RDOKYO. A cast failure during NStr surfaces as StrongTypingException with
        ''' the cause kept inside.
        ''' </summary>
        Public Property RDOKYO() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.RDOKYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.RDOKYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to SYOGAI. It is distinct from HSYOGAI and HAISYOGAI below, which each
        ''' address their own column.
        ''' </summary>
        Public Property NSYOGAI() As Object
            Get
                Return Me(Me.tableESKYMAST2.SYOGAIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SYOGAIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of SYOGAI. The stored value is read fresh on each call, so nothing is cached
        ''' between reads.
        ''' </summary>
        Public Property SYOGAI() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.SYOGAIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SYOGAIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to SDOKYO, returning the cell unchanged.
        ''' </summary>
        Public Property NSDOKYO() As Object
            Get
                Return Me(Me.tableESKYMAST2.SDOKYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.SDOKYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of SDOKYO, with the same conversion and rethrow rule as ZEIKU.
        ''' </summary>
        Public Property SDOKYO() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.SDOKYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.SDOKYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to TOKUSYO, separate from HTOKUSYO and HAITOKUSYO, which use their own
        ''' columns.
        ''' </summary>
        Public Property NTOKUSYO() As Object
            Get
                Return Me(Me.tableESKYMAST2.TOKUSYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.TOKUSYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of TOKUSYO. Only InvalidCastException is rewrapped; other indexer errors
        ''' reach the caller as raised.
        ''' </summary>
        Public Property TOKUSYO() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.TOKUSYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.TOKUSYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to TDOKYO. It is the member to use when DBNull must be preserved or
        ''' written.
        ''' </summary>
        Public Property NTDOKYO() As Object
            Get
                Return Me(Me.tableESKYMAST2.TDOKYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.TDOKYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of TDOKYO, read through NStr on every call.
        ''' </summary>
        Public Property TDOKYO() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.TDOKYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.TDOKYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HSYOGAI, whose column is looked up by name through the table's
        ''' HSYOGAIColumn.
        ''' </summary>
        Public Property NHSYOGAI() As Object
            Get
                Return Me(Me.tableESKYMAST2.HSYOGAIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HSYOGAIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HSYOGAI. Writes and reads share one cell with NHSYOGAI, so setting one
        ''' and reading the other shows the change at once.
        ''' </summary>
        Public Property HSYOGAI() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HSYOGAIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HSYOGAIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HTOKUSYO, returning DBNull.Value rather than throwing when the cell is
        ''' null.
        ''' </summary>
        Public Property NHTOKUSYO() As Object
            Get
                Return Me(Me.tableESKYMAST2.HTOKUSYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HTOKUSYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HTOKUSYO, converting through NStr and rewrapping cast failures.
        ''' </summary>
        Public Property HTOKUSYO() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HTOKUSYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HTOKUSYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HRONEN.
        ''' </summary>
        Public Property NHRONEN() As Object
            Get
                Return Me(Me.tableESKYMAST2.HRONENColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HRONENColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HRONEN. Its setter stores the argument as given, so any formatting must
        ''' be done by the caller.
        ''' </summary>
        Public Property HRONEN() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HRONENColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HRONENColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HKAFU, with no conversion in either direction.
        ''' </summary>
        Public Property NHKAFU() As Object
            Get
                Return Me(Me.tableESKYMAST2.HKAFUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HKAFUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HKAFU, following the same NStr path as every other String property here.
        ''' </summary>
        Public Property HKAFU() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HKAFUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HKAFUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HGAKUSEI. A value of a type the column cannot take is rejected by the
        ''' indexer, not by this property.
        ''' </summary>
        Public Property NHGAKUSEI() As Object
            Get
                Return Me(Me.tableESKYMAST2.HGAKUSEIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HGAKUSEIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HGAKUSEI, with InvalidCastException turned into StrongTypingException.
        ''' </summary>
        Public Property HGAKUSEI() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HGAKUSEIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HGAKUSEIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HAISYOGAI, which addresses its own column, not the SYOGAI or HSYOGAI
        ''' cells.
        ''' </summary>
        Public Property NHAISYOGAI() As Object
            Get
                Return Me(Me.tableESKYMAST2.HAISYOGAIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HAISYOGAIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HAISYOGAI, read through NStr.
        ''' </summary>
        Public Property HAISYOGAI() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HAISYOGAIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HAISYOGAIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HAITOKUSYO, returning the stored cell unchanged.
        ''' </summary>
        Public Property NHAITOKUSYO() As Object
            Get
                Return Me(Me.tableESKYMAST2.HAITOKUSYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HAITOKUSYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HAITOKUSYO. A write through it lands in the same cell NHAITOKUSYO reads.
        ''' </summary>
        Public Property HAITOKUSYO() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HAITOKUSYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HAITOKUSYOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object form of DAMY2, kept apart from DAMY1, which addresses a different column.
        ''' </summary>
        Public Property NDAMY2() As Object
            Get
                Return Me(Me.tableESKYMAST2.DAMY2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.DAMY2Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of DAMY2, following the same read and rethrow rule.
        ''' </summary>
        Public Property DAMY2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.DAMY2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.DAMY2Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to BASEKYU. Numeric content is returned in whatever type the column
        ''' stores, with no String conversion.
        ''' </summary>
        Public Property NBASEKYU() As Object
            Get
                Return Me(Me.tableESKYMAST2.BASEKYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.BASEKYUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of BASEKYU. Callers needing a number must parse the returned String
        ''' themselves, since only NStr is applied.
        ''' </summary>
        Public Property BASEKYU() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.BASEKYUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.BASEKYUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HFTIMEOUT, one of four columns whose names end in TIMEOUT, each with
        ''' its own pair.
        ''' </summary>
        Public Property NHFTIMEOUT() As Object
            Get
                Return Me(Me.tableESKYMAST2.HFTIMEOUTColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HFTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HFTIMEOUT, read through NStr.
        ''' </summary>
        Public Property HFTIMEOUT() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HFTIMEOUTColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HFTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HSTIMEOUT, separate from the HFTIMEOUT cell above.
        ''' </summary>
        Public Property NHSTIMEOUT() As Object
            Get
                Return Me(Me.tableESKYMAST2.HSTIMEOUTColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HSTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HSTIMEOUT, with the same rewrap of cast failures.
        ''' </summary>
        Public Property HSTIMEOUT() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HSTIMEOUTColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HSTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to KFTIMEOUT.
        ''' </summary>
        Public Property NKFTIMEOUT() As Object
            Get
                Return Me(Me.tableESKYMAST2.KFTIMEOUTColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.KFTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of KFTIMEOUT. Assigning a String here is converted by the DataRow to the
        ''' column's DataType, or rejected if that conversion fails.
        ''' </summary>
        Public Property KFTIMEOUT() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KFTIMEOUTColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.KFTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to KSTIMEOUT, returning DBNull.Value for a null cell.
        ''' </summary>
        Public Property NKSTIMEOUT() As Object
            Get
                Return Me(Me.tableESKYMAST2.KSTIMEOUTColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.KSTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of KSTIMEOUT, read through NStr.
        ''' </summary>
        Public Property KSTIMEOUT() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KSTIMEOUTColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.KSTIMEOUTColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to KEKKINTAN.
        ''' </summary>
        Public Property NKEKKINTAN() As Object
            Get
                Return Me(Me.tableESKYMAST2.KEKKINTANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.KEKKINTANColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of KEKKINTAN. Only cast failures are rewrapped, so a deleted-row read still
        ''' surfaces as the indexer's own exception.
        ''' </summary>
        Public Property KEKKINTAN() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KEKKINTANColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.KEKKINTANColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to FUSYUROTAN, with no conversion.
        ''' </summary>
        Public Property NFUSYUROTAN() As Object
            Get
                Return Me(Me.tableESKYMAST2.FUSYUROTANColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.FUSYUROTANColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of FUSYUROTAN, sharing the FUSYUROTANColumn cell with NFUSYUROTAN.
        ''' </summary>
        Public Property FUSYUROTAN() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.FUSYUROTANColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.FUSYUROTANColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to TUKINKU.
        ''' </summary>
        Public Property NTUKINKU() As Object
            Get
                Return Me(Me.tableESKYMAST2.TUKINKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.TUKINKUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of TUKINKU, read through NStr on each call.
        ''' </summary>
        Public Property TUKINKU() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.TUKINKUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.TUKINKUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The name is the N prefix plus OTOFU, pairing this Object accessor with the OTOFU String
        ''' property below.
        ''' </summary>
        Public Property NOTOFU() As Object
            Get
                Return Me(Me.tableESKYMAST2.OTOFUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.OTOFUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of OTOFU, with the same NStr conversion and StrongTypingException rethrow.
        ''' </summary>
        Public Property OTOFU() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.OTOFUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.OTOFUColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to HYOZYUN, returning the stored cell unchanged.
        ''' </summary>
        Public Property NHYOZYUN() As Object
            Get
                Return Me(Me.tableESKYMAST2.HYOZYUNColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.HYOZYUNColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of HYOZYUN.
        ''' </summary>
        Public Property HYOZYUN() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.HYOZYUNColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.HYOZYUNColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to KENHO. Writes through it raise the same column-change events as writes
        ''' through KENHO.
        ''' </summary>
        Public Property NKENHO() As Object
            Get
                Return Me(Me.tableESKYMAST2.KENHOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.KENHOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of KENHO, read through NStr.
        ''' </summary>
        Public Property KENHO() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KENHOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.KENHOColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to KOSEI.
        ''' </summary>
        Public Property NKOSEI() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOSEIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.KOSEIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of KOSEI, with cast failures rewrapped as StrongTypingException.
        ''' </summary>
        Public Property KOSEI() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.KOSEIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.KOSEIColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The name is the N prefix plus NENKIN, so NNENKIN is the Object form and NENKIN the
        ''' String form of one column.
        ''' </summary>
        Public Property NNENKIN() As Object
            Get
                Return Me(Me.tableESKYMAST2.NENKINColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.NENKINColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String form of NENKIN. Its getter and setter address NENKINColumn, the same cell as
        ''' NNENKIN.
        ''' </summary>
        Public Property NENKIN() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYMAST2.NENKINColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYMAST2.NENKINColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object access to the KOYOKU column. Reads return DBNull.Value for a null cell, and
        ''' writes accept DBNull.Value to clear it, as with every other N-prefixed property.
        ''' </summary>
        Public Property NKOYOKU() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOYOKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYMAST2.KOYOKUColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
