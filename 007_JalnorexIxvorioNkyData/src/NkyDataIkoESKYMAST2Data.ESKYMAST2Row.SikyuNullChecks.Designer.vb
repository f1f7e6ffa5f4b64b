Option Strict Off
Option Explicit On

Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ESKYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Public Sub SetFUYOSOSU12Null()
            Me(Me.tableESKYMAST2.FUYOSOSU12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU1Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU1Null()
            Me(Me.tableESKYMAST2.SIKYU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU2Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU2Null()
            Me(Me.tableESKYMAST2.SIKYU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU3Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU3Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU3Null()
            Me(Me.tableESKYMAST2.SIKYU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU4Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU4Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU4Null()
            Me(Me.tableESKYMAST2.SIKYU4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU5Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU5Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU5Null()
            Me(Me.tableESKYMAST2.SIKYU5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU6Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU6Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU6Null()
            Me(Me.tableESKYMAST2.SIKYU6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU7Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU7Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU7Null()
            Me(Me.tableESKYMAST2.SIKYU7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU8Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU8Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU8Null()
            Me(Me.tableESKYMAST2.SIKYU8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU9Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU9Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU9Null()
            Me(Me.tableESKYMAST2.SIKYU9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU10Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU10Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU10Null()
            Me(Me.tableESKYMAST2.SIKYU10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU11Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU11Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU11Null()
            Me(Me.tableESKYMAST2.SIKYU11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYU12Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SIKYU12Column.ColumnName)
        End Function
        
        Public Sub SetSIKYU12Null()
            Me(Me.tableESKYMAST2.SIKYU12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.YUKYUColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYUNull()
            Me(Me.tableESKYMAST2.YUKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTOKUFU2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TOKUFU2Column.ColumnName)
        End Function
        
        Public Sub SetTOKUFU2Null()
            Me(Me.tableESKYMAST2.TOKUFU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDAMY3Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.DAMY3Column.ColumnName)
        End Function
        
        Public Sub SetDAMY3Null()
            Me(Me.tableESKYMAST2.DAMY3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYUSEINull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYUSEIColumn.ColumnName)
        End Function
        
        Public Sub SetSYUSEINull()
            Me(Me.tableESKYMAST2.SYUSEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRDOKYO1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.RDOKYO1Column.ColumnName)
        End Function
        
        Public Sub SetRDOKYO1Null()
            Me(Me.tableESKYMAST2.RDOKYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRDOKYO2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.RDOKYO2Column.ColumnName)
        End Function
        
        Public Sub SetRDOKYO2Null()
            Me(Me.tableESKYMAST2.RDOKYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSEIKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SEIKUColumn.ColumnName)
        End Function
        
        Public Sub SetSEIKUNull()
            Me(Me.tableESKYMAST2.SEIKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_ZENYUKYUZANNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.YUKYU_ZENYUKYUZANColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_ZENYUKYUZANNull()
            Me(Me.tableESKYMAST2.YUKYU_ZENYUKYUZANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_FUYOSOSU1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_FUYOSOSU1Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_FUYOSOSU1Null()
            Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_FUYOSOSU2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_FUYOSOSU2Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_FUYOSOSU2Null()
            Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_FUYOSOSU3Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_FUYOSOSU3Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_FUYOSOSU3Null()
            Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_FUYOSOSU4Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_FUYOSOSU4Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_FUYOSOSU4Null()
            Me(Me.tableESKYMAST2.SYOYO_FUYOSOSU4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_SIKYU1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_SIKYU1Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_SIKYU1Null()
            Me(Me.tableESKYMAST2.SYOYO_SIKYU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_SIKYU2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_SIKYU2Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_SIKYU2Null()
            Me(Me.tableESKYMAST2.SYOYO_SIKYU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_SIKYU3Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_SIKYU3Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_SIKYU3Null()
            Me(Me.tableESKYMAST2.SYOYO_SIKYU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOYO_SIKYU4Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOYO_SIKYU4Column.ColumnName)
        End Function
        
        Public Sub SetSYOYO_SIKYU4Null()
            Me(Me.tableESKYMAST2.SYOYO_SIKYU4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.RowVersionColumn.ColumnName)
        End Function
        
        Public Sub SetRowVersionNull()
            Me(Me.tableESKYMAST2.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableESKYMAST2.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.LastUpdateTimeColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableESKYMAST2.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ESKYMAST2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ESKYMAST2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ESKYMAST2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ESKYMAST2Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub ESKYMAST2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESKYMAST2RowChangeEvent)
End Class
