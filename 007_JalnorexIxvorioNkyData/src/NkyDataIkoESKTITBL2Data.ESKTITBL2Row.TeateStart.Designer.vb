Option Strict Off
Option Explicit On

Imports System

Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ESKTITBL2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewESKTITBL2Row() As ESKTITBL2Row
            Return CType(Me.NewRow,ESKTITBL2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESKTITBL2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESKTITBL2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ESKTITBL2RowChangedEvent) Is Nothing) Then
                RaiseEvent ESKTITBL2RowChanged(Me, New ESKTITBL2RowChangeEvent(CType(e.Row,ESKTITBL2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ESKTITBL2RowChangingEvent) Is Nothing) Then
                RaiseEvent ESKTITBL2RowChanging(Me, New ESKTITBL2RowChangeEvent(CType(e.Row,ESKTITBL2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ESKTITBL2RowDeletedEvent) Is Nothing) Then
                RaiseEvent ESKTITBL2RowDeleted(Me, New ESKTITBL2RowChangeEvent(CType(e.Row,ESKTITBL2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ESKTITBL2RowDeletingEvent) Is Nothing) Then
                RaiseEvent ESKTITBL2RowDeleting(Me, New ESKTITBL2RowChangeEvent(CType(e.Row,ESKTITBL2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveESKTITBL2Row(ByVal row As ESKTITBL2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class ESKTITBL2Row
        Inherits Global.System.Data.DataRow
        
        Private tableESKTITBL2 As ESKTITBL2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESKTITBL2 = CType(Me.Table,ESKTITBL2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableESKTITBL2.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKTITBL2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableESKTITBL2.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableESKTITBL2.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKTITBL2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_MIDASHI1() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_MIDASHI1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KOHEN1() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KOHEN1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_HUGO1() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_HUGO1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KAKU1() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KAKU1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_MIDASHI2() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_MIDASHI2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KOHEN2() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KOHEN2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_HUGO2() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_HUGO2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KAKU2() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KAKU2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_MIDASHI3() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_MIDASHI3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KOHEN3() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KOHEN3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_HUGO3() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_HUGO3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KAKU3() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KAKU3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_MIDASHI4() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_MIDASHI4() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KOHEN4() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KOHEN4() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_HUGO4() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_HUGO4() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KAKU4() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KAKU4() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_MIDASHI5() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_MIDASHI5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KOHEN5() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KOHEN5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_HUGO5() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_HUGO5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KAKU5() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KAKU5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_MIDASHI6() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_MIDASHI6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KOHEN6() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KOHEN6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KOHEN6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_HUGO6() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_HUGO6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_HUGO6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_KAKU6() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_KAKU6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_KAKU6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTEATE_MIDASHI7() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI7Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEATE_MIDASHI7() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_MIDASHI7Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
