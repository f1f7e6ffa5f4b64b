Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Public Function IsTOKUFUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TOKUFUColumn.ColumnName)
        End Function
        
        Public Sub SetTOKUFUNull()
            Me(Me.tableESKYMAST2.TOKUFUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsROZINNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.ROZINColumn.ColumnName)
        End Function
        
        Public Sub SetROZINNull()
            Me(Me.tableESKYMAST2.ROZINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRDOKYONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.RDOKYOColumn.ColumnName)
        End Function
        
        Public Sub SetRDOKYONull()
            Me(Me.tableESKYMAST2.RDOKYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOGAINull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SYOGAIColumn.ColumnName)
        End Function
        
        Public Sub SetSYOGAINull()
            Me(Me.tableESKYMAST2.SYOGAIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSDOKYONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.SDOKYOColumn.ColumnName)
        End Function
        
        Public Sub SetSDOKYONull()
            Me(Me.tableESKYMAST2.SDOKYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTOKUSYONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TOKUSYOColumn.ColumnName)
        End Function
        
        Public Sub SetTOKUSYONull()
            Me(Me.tableESKYMAST2.TOKUSYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTDOKYONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TDOKYOColumn.ColumnName)
        End Function
        
        Public Sub SetTDOKYONull()
            Me(Me.tableESKYMAST2.TDOKYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHSYOGAINull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HSYOGAIColumn.ColumnName)
        End Function
        
        Public Sub SetHSYOGAINull()
            Me(Me.tableESKYMAST2.HSYOGAIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHTOKUSYONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HTOKUSYOColumn.ColumnName)
        End Function
        
        Public Sub SetHTOKUSYONull()
            Me(Me.tableESKYMAST2.HTOKUSYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHRONENNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HRONENColumn.ColumnName)
        End Function
        
        Public Sub SetHRONENNull()
            Me(Me.tableESKYMAST2.HRONENColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHKAFUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HKAFUColumn.ColumnName)
        End Function
        
        Public Sub SetHKAFUNull()
            Me(Me.tableESKYMAST2.HKAFUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHGAKUSEINull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HGAKUSEIColumn.ColumnName)
        End Function
        
        Public Sub SetHGAKUSEINull()
            Me(Me.tableESKYMAST2.HGAKUSEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAISYOGAINull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HAISYOGAIColumn.ColumnName)
        End Function
        
        Public Sub SetHAISYOGAINull()
            Me(Me.tableESKYMAST2.HAISYOGAIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHAITOKUSYONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HAITOKUSYOColumn.ColumnName)
        End Function
        
        Public Sub SetHAITOKUSYONull()
            Me(Me.tableESKYMAST2.HAITOKUSYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDAMY2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.DAMY2Column.ColumnName)
        End Function
        
        Public Sub SetDAMY2Null()
            Me(Me.tableESKYMAST2.DAMY2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBASEKYUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.BASEKYUColumn.ColumnName)
        End Function
        
        Public Sub SetBASEKYUNull()
            Me(Me.tableESKYMAST2.BASEKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHFTIMEOUTNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HFTIMEOUTColumn.ColumnName)
        End Function
        
        Public Sub SetHFTIMEOUTNull()
            Me(Me.tableESKYMAST2.HFTIMEOUTColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHSTIMEOUTNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HSTIMEOUTColumn.ColumnName)
        End Function
        
        Public Sub SetHSTIMEOUTNull()
            Me(Me.tableESKYMAST2.HSTIMEOUTColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKFTIMEOUTNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KFTIMEOUTColumn.ColumnName)
        End Function
        
        Public Sub SetKFTIMEOUTNull()
            Me(Me.tableESKYMAST2.KFTIMEOUTColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKSTIMEOUTNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KSTIMEOUTColumn.ColumnName)
        End Function
        
        Public Sub SetKSTIMEOUTNull()
            Me(Me.tableESKYMAST2.KSTIMEOUTColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKEKKINTANNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KEKKINTANColumn.ColumnName)
        End Function
        
        Public Sub SetKEKKINTANNull()
            Me(Me.tableESKYMAST2.KEKKINTANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUSYUROTANNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUSYUROTANColumn.ColumnName)
        End Function
        
        Public Sub SetFUSYUROTANNull()
            Me(Me.tableESKYMAST2.FUSYUROTANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TUKINKUColumn.ColumnName)
        End Function
        
        Public Sub SetTUKINKUNull()
            Me(Me.tableESKYMAST2.TUKINKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOTOFUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.OTOFUColumn.ColumnName)
        End Function
        
        Public Sub SetOTOFUNull()
            Me(Me.tableESKYMAST2.OTOFUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHYOZYUNNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.HYOZYUNColumn.ColumnName)
        End Function
        
        Public Sub SetHYOZYUNNull()
            Me(Me.tableESKYMAST2.HYOZYUNColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKENHONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KENHOColumn.ColumnName)
        End Function
        
        Public Sub SetKENHONull()
            Me(Me.tableESKYMAST2.KENHOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOSEINull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOSEIColumn.ColumnName)
        End Function
        
        Public Sub SetKOSEINull()
            Me(Me.tableESKYMAST2.KOSEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNENKINNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.NENKINColumn.ColumnName)
        End Function
        
        Public Sub SetNENKINNull()
            Me(Me.tableESKYMAST2.NENKINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOYOKUColumn.ColumnName)
        End Function
        
        Public Sub SetKOYOKUNull()
            Me(Me.tableESKYMAST2.KOYOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZYUMINZEINull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.ZYUMINZEIColumn.ColumnName)
        End Function
        
        Public Sub SetZYUMINZEINull()
            Me(Me.tableESKYMAST2.ZYUMINZEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsROKUSANull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.ROKUSAColumn.ColumnName)
        End Function
        
        Public Sub SetROKUSANull()
            Me(Me.tableESKYMAST2.ROKUSAColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOTURANNull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.OTURANColumn.ColumnName)
        End Function
        
        Public Sub SetOTURANNull()
            Me(Me.tableESKYMAST2.OTURANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIRAICODENull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.IRAICODEColumn.ColumnName)
        End Function
        
        Public Sub SetIRAICODENull()
            Me(Me.tableESKYMAST2.IRAICODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFURIKOMICODENull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FURIKOMICODEColumn.ColumnName)
        End Function
        
        Public Sub SetFURIKOMICODENull()
            Me(Me.tableESKYMAST2.FURIKOMICODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN1Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN1Null()
            Me(Me.tableESKYMAST2.TEATEKIN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN2Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN2Null()
            Me(Me.tableESKYMAST2.TEATEKIN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN3Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN3Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN3Null()
            Me(Me.tableESKYMAST2.TEATEKIN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN4Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN4Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN4Null()
            Me(Me.tableESKYMAST2.TEATEKIN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN5Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN5Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN5Null()
            Me(Me.tableESKYMAST2.TEATEKIN5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN6Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN6Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN6Null()
            Me(Me.tableESKYMAST2.TEATEKIN6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN7Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN7Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN7Null()
            Me(Me.tableESKYMAST2.TEATEKIN7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN8Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN8Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN8Null()
            Me(Me.tableESKYMAST2.TEATEKIN8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN9Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN9Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN9Null()
            Me(Me.tableESKYMAST2.TEATEKIN9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN10Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN10Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN10Null()
            Me(Me.tableESKYMAST2.TEATEKIN10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN11Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN11Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN11Null()
            Me(Me.tableESKYMAST2.TEATEKIN11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN12Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN12Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN12Null()
            Me(Me.tableESKYMAST2.TEATEKIN12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN13Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN13Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN13Null()
            Me(Me.tableESKYMAST2.TEATEKIN13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN14Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN14Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN14Null()
            Me(Me.tableESKYMAST2.TEATEKIN14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN15Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN15Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN15Null()
            Me(Me.tableESKYMAST2.TEATEKIN15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN16Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN16Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN16Null()
            Me(Me.tableESKYMAST2.TEATEKIN16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN17Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN17Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN17Null()
            Me(Me.tableESKYMAST2.TEATEKIN17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN18Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN18Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN18Null()
            Me(Me.tableESKYMAST2.TEATEKIN18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN19Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN19Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN19Null()
            Me(Me.tableESKYMAST2.TEATEKIN19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN20Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.TEATEKIN20Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN20Null()
            Me(Me.tableESKYMAST2.TEATEKIN20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN1Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN1Null()
            Me(Me.tableESKYMAST2.KOJOKIN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN2Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN2Null()
            Me(Me.tableESKYMAST2.KOJOKIN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN3Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN3Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN3Null()
            Me(Me.tableESKYMAST2.KOJOKIN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN4Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN4Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN4Null()
            Me(Me.tableESKYMAST2.KOJOKIN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN5Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN5Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN5Null()
            Me(Me.tableESKYMAST2.KOJOKIN5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN6Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN6Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN6Null()
            Me(Me.tableESKYMAST2.KOJOKIN6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN7Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN7Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN7Null()
            Me(Me.tableESKYMAST2.KOJOKIN7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN8Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN8Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN8Null()
            Me(Me.tableESKYMAST2.KOJOKIN8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN9Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN9Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN9Null()
            Me(Me.tableESKYMAST2.KOJOKIN9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN10Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN10Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN10Null()
            Me(Me.tableESKYMAST2.KOJOKIN10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN11Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN11Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN11Null()
            Me(Me.tableESKYMAST2.KOJOKIN11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN12Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN12Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN12Null()
            Me(Me.tableESKYMAST2.KOJOKIN12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN13Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN13Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN13Null()
            Me(Me.tableESKYMAST2.KOJOKIN13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN14Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN14Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN14Null()
            Me(Me.tableESKYMAST2.KOJOKIN14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN15Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN15Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN15Null()
            Me(Me.tableESKYMAST2.KOJOKIN15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN16Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN16Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN16Null()
            Me(Me.tableESKYMAST2.KOJOKIN16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN17Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN17Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN17Null()
            Me(Me.tableESKYMAST2.KOJOKIN17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN18Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN18Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN18Null()
            Me(Me.tableESKYMAST2.KOJOKIN18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN19Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN19Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN19Null()
            Me(Me.tableESKYMAST2.KOJOKIN19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN20Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.KOJOKIN20Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN20Null()
            Me(Me.tableESKYMAST2.KOJOKIN20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYONull() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOColumn.ColumnName)
        End Function
        
        Public Sub SetFUYONull()
            Me(Me.tableESKYMAST2.FUYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU1Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU1Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU1Null()
            Me(Me.tableESKYMAST2.FUYOSOSU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU2Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU2Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU2Null()
            Me(Me.tableESKYMAST2.FUYOSOSU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU3Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU3Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU3Null()
            Me(Me.tableESKYMAST2.FUYOSOSU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU4Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU4Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU4Null()
            Me(Me.tableESKYMAST2.FUYOSOSU4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU5Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU5Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU5Null()
            Me(Me.tableESKYMAST2.FUYOSOSU5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU6Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU6Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU6Null()
            Me(Me.tableESKYMAST2.FUYOSOSU6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU7Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU7Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU7Null()
            Me(Me.tableESKYMAST2.FUYOSOSU7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU8Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU8Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU8Null()
            Me(Me.tableESKYMAST2.FUYOSOSU8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU9Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU9Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU9Null()
            Me(Me.tableESKYMAST2.FUYOSOSU9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU10Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU10Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU10Null()
            Me(Me.tableESKYMAST2.FUYOSOSU10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU11Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU11Column.ColumnName)
        End Function
        
        Public Sub SetFUYOSOSU11Null()
            Me(Me.tableESKYMAST2.FUYOSOSU11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSOSU12Null() As Boolean
            Return Me.IsNull(Me.tableESKYMAST2.FUYOSOSU12Column.ColumnName)
        End Function
        
    End Class
    
End Class
