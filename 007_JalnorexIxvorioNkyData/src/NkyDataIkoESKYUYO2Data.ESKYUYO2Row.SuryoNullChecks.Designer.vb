Option Strict Off
Option Explicit On

Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYUYO2Row
        Inherits Global.System.Data.DataRow
        
        Public Function IsKOJOKIN2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN2Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN2Null()
            Me(Me.tableESKYUYO2.KOJOKIN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN3Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN3Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN3Null()
            Me(Me.tableESKYUYO2.KOJOKIN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN4Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN4Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN4Null()
            Me(Me.tableESKYUYO2.KOJOKIN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN5Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN5Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN5Null()
            Me(Me.tableESKYUYO2.KOJOKIN5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN6Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN6Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN6Null()
            Me(Me.tableESKYUYO2.KOJOKIN6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN7Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN7Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN7Null()
            Me(Me.tableESKYUYO2.KOJOKIN7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN8Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN8Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN8Null()
            Me(Me.tableESKYUYO2.KOJOKIN8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN9Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN9Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN9Null()
            Me(Me.tableESKYUYO2.KOJOKIN9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN10Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN10Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN10Null()
            Me(Me.tableESKYUYO2.KOJOKIN10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN11Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN11Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN11Null()
            Me(Me.tableESKYUYO2.KOJOKIN11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN12Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN12Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN12Null()
            Me(Me.tableESKYUYO2.KOJOKIN12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN13Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN13Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN13Null()
            Me(Me.tableESKYUYO2.KOJOKIN13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN14Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN14Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN14Null()
            Me(Me.tableESKYUYO2.KOJOKIN14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN15Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN15Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN15Null()
            Me(Me.tableESKYUYO2.KOJOKIN15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN16Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN16Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN16Null()
            Me(Me.tableESKYUYO2.KOJOKIN16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN17Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN17Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN17Null()
            Me(Me.tableESKYUYO2.KOJOKIN17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN18Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN18Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN18Null()
            Me(Me.tableESKYUYO2.KOJOKIN18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN19Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN19Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN19Null()
            Me(Me.tableESKYUYO2.KOJOKIN19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN20Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN20Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN20Null()
            Me(Me.tableESKYUYO2.KOJOKIN20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO1Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO1Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO1Null()
            Me(Me.tableESKYUYO2.TEATESURYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO2Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO2Null()
            Me(Me.tableESKYUYO2.TEATESURYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO3Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO3Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO3Null()
            Me(Me.tableESKYUYO2.TEATESURYO3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO4Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO4Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO4Null()
            Me(Me.tableESKYUYO2.TEATESURYO4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO5Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO5Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO5Null()
            Me(Me.tableESKYUYO2.TEATESURYO5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO6Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO6Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO6Null()
            Me(Me.tableESKYUYO2.TEATESURYO6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO7Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO7Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO7Null()
            Me(Me.tableESKYUYO2.TEATESURYO7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO8Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO8Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO8Null()
            Me(Me.tableESKYUYO2.TEATESURYO8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO9Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO9Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO9Null()
            Me(Me.tableESKYUYO2.TEATESURYO9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO10Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO10Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO10Null()
            Me(Me.tableESKYUYO2.TEATESURYO10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO11Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO11Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO11Null()
            Me(Me.tableESKYUYO2.TEATESURYO11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO12Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO12Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO12Null()
            Me(Me.tableESKYUYO2.TEATESURYO12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO13Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO13Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO13Null()
            Me(Me.tableESKYUYO2.TEATESURYO13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO14Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO14Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO14Null()
            Me(Me.tableESKYUYO2.TEATESURYO14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO15Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO15Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO15Null()
            Me(Me.tableESKYUYO2.TEATESURYO15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO16Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO16Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO16Null()
            Me(Me.tableESKYUYO2.TEATESURYO16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO17Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO17Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO17Null()
            Me(Me.tableESKYUYO2.TEATESURYO17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO18Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO18Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO18Null()
            Me(Me.tableESKYUYO2.TEATESURYO18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO19Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO19Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO19Null()
            Me(Me.tableESKYUYO2.TEATESURYO19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATESURYO20Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATESURYO20Column.ColumnName)
        End Function
        
        Public Sub SetTEATESURYO20Null()
            Me(Me.tableESKYUYO2.TEATESURYO20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO1Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO1Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO1Null()
            Me(Me.tableESKYUYO2.KOJOSURYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO2Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO2Null()
            Me(Me.tableESKYUYO2.KOJOSURYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO3Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO3Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO3Null()
            Me(Me.tableESKYUYO2.KOJOSURYO3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO4Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO4Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO4Null()
            Me(Me.tableESKYUYO2.KOJOSURYO4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO5Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO5Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO5Null()
            Me(Me.tableESKYUYO2.KOJOSURYO5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO6Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO6Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO6Null()
            Me(Me.tableESKYUYO2.KOJOSURYO6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO7Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO7Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO7Null()
            Me(Me.tableESKYUYO2.KOJOSURYO7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO8Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO8Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO8Null()
            Me(Me.tableESKYUYO2.KOJOSURYO8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO9Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO9Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO9Null()
            Me(Me.tableESKYUYO2.KOJOSURYO9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO10Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO10Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO10Null()
            Me(Me.tableESKYUYO2.KOJOSURYO10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO11Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO11Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO11Null()
            Me(Me.tableESKYUYO2.KOJOSURYO11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO12Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO12Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO12Null()
            Me(Me.tableESKYUYO2.KOJOSURYO12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO13Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO13Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO13Null()
            Me(Me.tableESKYUYO2.KOJOSURYO13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO14Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO14Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO14Null()
            Me(Me.tableESKYUYO2.KOJOSURYO14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO15Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO15Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO15Null()
            Me(Me.tableESKYUYO2.KOJOSURYO15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO16Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO16Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO16Null()
            Me(Me.tableESKYUYO2.KOJOSURYO16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO17Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO17Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO17Null()
            Me(Me.tableESKYUYO2.KOJOSURYO17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO18Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO18Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO18Null()
            Me(Me.tableESKYUYO2.KOJOSURYO18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO19Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO19Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO19Null()
            Me(Me.tableESKYUYO2.KOJOSURYO19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOSURYO20Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOSURYO20Column.ColumnName)
        End Function
        
        Public Sub SetKOJOSURYO20Null()
            Me(Me.tableESKYUYO2.KOJOSURYO20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKEINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKEIColumn.ColumnName)
        End Function
        
        Public Sub SetTEATEKEINull()
            Me(Me.tableESKYUYO2.TEATEKEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKEINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKEIColumn.ColumnName)
        End Function
        
        Public Sub SetKOJOKEINull()
            Me(Me.tableESKYUYO2.KOJOKEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHASUKINNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HASUKINColumn.ColumnName)
        End Function
        
        Public Sub SetHASUKINNull()
            Me(Me.tableESKYUYO2.HASUKINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKEKKINTAN2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KEKKINTAN2Column.ColumnName)
        End Function
        
        Public Sub SetKEKKINTAN2Null()
            Me(Me.tableESKYUYO2.KEKKINTAN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUSYUROTAN2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.FUSYUROTAN2Column.ColumnName)
        End Function
        
        Public Sub SetFUSYUROTAN2Null()
            Me(Me.tableESKYUYO2.FUSYUROTAN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHFTIMEOUT2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HFTIMEOUT2Column.ColumnName)
        End Function
        
        Public Sub SetHFTIMEOUT2Null()
            Me(Me.tableESKYUYO2.HFTIMEOUT2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHSTIMEOUT2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HSTIMEOUT2Column.ColumnName)
        End Function
        
        Public Sub SetHSTIMEOUT2Null()
            Me(Me.tableESKYUYO2.HSTIMEOUT2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKFTIMEOUT2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KFTIMEOUT2Column.ColumnName)
        End Function
        
        Public Sub SetKFTIMEOUT2Null()
            Me(Me.tableESKYUYO2.KFTIMEOUT2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKSTIMEOUT2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KSTIMEOUT2Column.ColumnName)
        End Function
        
        Public Sub SetKSTIMEOUT2Null()
            Me(Me.tableESKYUYO2.KSTIMEOUT2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKU4_TEIKIGAKU1Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU1Column.ColumnName)
        End Function
        
        Public Sub SetTUKINKU4_TEIKIGAKU1Null()
            Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKU4_TEIKIGAKU2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU2Column.ColumnName)
        End Function
        
        Public Sub SetTUKINKU4_TEIKIGAKU2Null()
            Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKU4_TEIKIGAKU3Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU3Column.ColumnName)
        End Function
        
        Public Sub SetTUKINKU4_TEIKIGAKU3Null()
            Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKU4_TUKINHI1Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TUKINKU4_TUKINHI1Column.ColumnName)
        End Function
        
        Public Sub SetTUKINKU4_TUKINHI1Null()
            Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKU4_TUKINHI2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TUKINKU4_TUKINHI2Column.ColumnName)
        End Function
        
        Public Sub SetTUKINKU4_TUKINHI2Null()
            Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKU4_TUKINHI3Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TUKINKU4_TUKINHI3Column.ColumnName)
        End Function
        
        Public Sub SetTUKINKU4_TUKINHI3Null()
            Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYUKKINTOKINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SYUKKINTOKIColumn.ColumnName)
        End Function
        
        Public Sub SetSYUKKINTOKINull()
            Me(Me.tableESKYUYO2.SYUKKINTOKIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOTAISYOGAKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOYOTAISYOGAKUColumn.ColumnName)
        End Function
        
        Public Sub SetKOYOTAISYOGAKUNull()
            Me(Me.tableESKYUYO2.KOYOTAISYOGAKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_FNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.YUKYU_FColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_FNull()
            Me(Me.tableESKYUYO2.YUKYU_FColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHIKAZEI_TEIKINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HIKAZEI_TEIKIColumn.ColumnName)
        End Function
        
        Public Sub SetHIKAZEI_TEIKINull()
            Me(Me.tableESKYUYO2.HIKAZEI_TEIKIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKAIGONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KAIGOColumn.ColumnName)
        End Function
        
        Public Sub SetKAIGONull()
            Me(Me.tableESKYUYO2.KAIGOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.RowVersionColumn.ColumnName)
        End Function
        
        Public Sub SetRowVersionNull()
            Me(Me.tableESKYUYO2.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableESKYUYO2.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.LastUpdateTimeColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableESKYUYO2.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class ESKYUYO2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ESKYUYO2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ESKYUYO2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
    End Class
    
End Class
