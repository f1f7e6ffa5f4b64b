Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ESSYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Public Function IsNENCHO_TENKIYO2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_TENKIYO2Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_TENKIYO2Null()
            Me(Me.tableESSYMAST2.NENCHO_TENKIYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_TENKIYO3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_TENKIYO3Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_TENKIYO3Null()
            Me(Me.tableESSYMAST2.NENCHO_TENKIYO3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_TENKIYO4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_TENKIYO4Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_TENKIYO4Null()
            Me(Me.tableESSYMAST2.NENCHO_TENKIYO4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_TENKIYO5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_TENKIYO5Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_TENKIYO5Null()
            Me(Me.tableESSYMAST2.NENCHO_TENKIYO5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_TENKIYO6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_TENKIYO6Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_TENKIYO6Null()
            Me(Me.tableESSYMAST2.NENCHO_TENKIYO6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_BIKOU1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BIKOU1Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_BIKOU1Null()
            Me(Me.tableESSYMAST2.NENCHO_BIKOU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_BIKOU2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BIKOU2Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_BIKOU2Null()
            Me(Me.tableESSYMAST2.NENCHO_BIKOU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_BIKOU3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BIKOU3Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_BIKOU3Null()
            Me(Me.tableESSYMAST2.NENCHO_BIKOU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_BIKOU4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BIKOU4Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_BIKOU4Null()
            Me(Me.tableESSYMAST2.NENCHO_BIKOU4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_BIKOU5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BIKOU5Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_BIKOU5Null()
            Me(Me.tableESSYMAST2.NENCHO_BIKOU5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENCHO_BIKOU6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BIKOU6Column.ColumnName)
        End Function
        
        Public Sub SetNENCHO_BIKOU6Null()
            Me(Me.tableESSYMAST2.NENCHO_BIKOU6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_NAMENull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_NAMEColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_NAMENull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_NAMEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_ZOKUGARANull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUGARAColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_ZOKUGARANull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUGARAColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_ZOKUNAMENull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUNAMEColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_ZOKUNAMENull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUNAMEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_BURTHNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_BURTHNull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_BURTHYEARNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHYEARColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_BURTHYEARNull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHYEARColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_BURTHMONTHNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHMONTHColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_BURTHMONTHNull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHMONTHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_BURTHDAYNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHDAYColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_BURTHDAYNull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHDAYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAIGU_NENCHO_NENREINull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HAIGU_NENCHO_NENREIColumn.ColumnName)
        End Function
        
        Public Sub SetHAIGU_NENCHO_NENREINull()
            Me(Me.tableESSYMAST2.HAIGU_NENCHO_NENREIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_KOSINYMNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_KOSINYMColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_KOSINYMNull()
            Me(Me.tableESSYMAST2.YUKYU_KOSINYMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_GENDONull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_GENDOColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_GENDONull()
            Me(Me.tableESSYMAST2.YUKYU_GENDOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_KOSINMMNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_KOSINMMColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_KOSINMMNull()
            Me(Me.tableESSYMAST2.YUKYU_KOSINMMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_MINUSKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_MINUSKUColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_MINUSKUNull()
            Me(Me.tableESSYMAST2.YUKYU_MINUSKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_FUYOKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_FUYOKUColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_FUYOKUNull()
            Me(Me.tableESSYMAST2.YUKYU_FUYOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_KASANNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_KASANColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_KASANNull()
            Me(Me.tableESSYMAST2.YUKYU_KASANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_TUKISU1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_TUKISU1Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_TUKISU1Null()
            Me(Me.tableESSYMAST2.TUKIN_TUKISU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_TUKISU2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_TUKISU2Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_TUKISU2Null()
            Me(Me.tableESSYMAST2.TUKIN_TUKISU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_TUKISU3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_TUKISU3Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_TUKISU3Null()
            Me(Me.tableESSYMAST2.TUKIN_TUKISU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_SIKYUTUKI1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_SIKYUTUKI1Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_SIKYUTUKI1Null()
            Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_SIKYUTUKI2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_SIKYUTUKI2Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_SIKYUTUKI2Null()
            Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_SIKYUTUKI3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_SIKYUTUKI3Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_SIKYUTUKI3Null()
            Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_KINGAKU1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_KINGAKU1Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_KINGAKU1Null()
            Me(Me.tableESSYMAST2.TUKIN_KINGAKU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_KINGAKU2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_KINGAKU2Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_KINGAKU2Null()
            Me(Me.tableESSYMAST2.TUKIN_KINGAKU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_KINGAKU3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_KINGAKU3Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_KINGAKU3Null()
            Me(Me.tableESSYMAST2.TUKIN_KINGAKU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_BIKOU1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_BIKOU1Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_BIKOU1Null()
            Me(Me.tableESSYMAST2.TUKIN_BIKOU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_BIKOU2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_BIKOU2Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_BIKOU2Null()
            Me(Me.tableESSYMAST2.TUKIN_BIKOU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKIN_BIKOU3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TUKIN_BIKOU3Column.ColumnName)
        End Function
        
        Public Sub SetTUKIN_BIKOU3Null()
            Me(Me.tableESSYMAST2.TUKIN_BIKOU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.RowVersionColumn.ColumnName)
        End Function
        
        Public Sub SetRowVersionNull()
            Me(Me.tableESSYMAST2.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableESSYMAST2.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.LastUpdateTimeColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableESSYMAST2.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ESSYMAST2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ESSYMAST2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ESSYMAST2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row As ESSYMAST2Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub ESSYMAST2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESSYMAST2RowChangeEvent)
    
End Class
