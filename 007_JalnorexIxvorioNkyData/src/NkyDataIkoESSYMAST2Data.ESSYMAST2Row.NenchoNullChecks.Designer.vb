Option Strict Off
Option Explicit On

Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet

    Partial Public Class ESSYMAST2Row
        Inherits Global.System.Data.DataRow

        Public Sub SetFREECODE4Null()
            Me(Me.tableESSYMAST2.FREECODE4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFREECODE5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.FREECODE5Column.ColumnName)
        End Function

        Public Sub SetFREECODE5Null()
            Me(Me.tableESSYMAST2.FREECODE5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDAMY4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.DAMY4Column.ColumnName)
        End Function

        Public Sub SetDAMY4Null()
            Me(Me.tableESSYMAST2.DAMY4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOUZANONull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.KOUZANOColumn.ColumnName)
        End Function

        Public Sub SetKOUZANONull()
            Me(Me.tableESSYMAST2.KOUZANOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDAMY5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.DAMY5Column.ColumnName)
        End Function

        Public Sub SetDAMY5Null()
            Me(Me.tableESSYMAST2.DAMY5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHOKENCNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.HOKENCColumn.ColumnName)
        End Function

        Public Sub SetHOKENCNull()
            Me(Me.tableESSYMAST2.HOKENCColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDAMY6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.DAMY6Column.ColumnName)
        End Function

        Public Sub SetDAMY6Null()
            Me(Me.tableESSYMAST2.DAMY6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYAKSHCNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YAKSHCColumn.ColumnName)
        End Function

        Public Sub SetYAKSHCNull()
            Me(Me.tableESSYMAST2.YAKSHCColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEKIYO1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TEKIYO1Column.ColumnName)
        End Function

        Public Sub SetTEKIYO1Null()
            Me(Me.tableESSYMAST2.TEKIYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEKIYO2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TEKIYO2Column.ColumnName)
        End Function

        Public Sub SetTEKIYO2Null()
            Me(Me.tableESSYMAST2.TEKIYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NAME1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NAME1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NAME1Null()
            Me(Me.tableESSYMAST2.NENCHO_NAME1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NAME2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NAME2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NAME2Null()
            Me(Me.tableESSYMAST2.NENCHO_NAME2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NAME3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NAME3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NAME3Null()
            Me(Me.tableESSYMAST2.NENCHO_NAME3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NAME4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NAME4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NAME4Null()
            Me(Me.tableESSYMAST2.NENCHO_NAME4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NAME5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NAME5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NAME5Null()
            Me(Me.tableESSYMAST2.NENCHO_NAME5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NAME6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NAME6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NAME6Null()
            Me(Me.tableESSYMAST2.NENCHO_NAME6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUGARA1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUGARA1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUGARA1Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUGARA2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUGARA2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUGARA2Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUGARA3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUGARA3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUGARA3Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUGARA4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUGARA4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUGARA4Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUGARA5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUGARA5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUGARA5Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUGARA6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUGARA6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUGARA6Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUNAME1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUNAME1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUNAME1Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUNAME2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUNAME2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUNAME2Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUNAME3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUNAME3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUNAME3Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUNAME4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUNAME4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUNAME4Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUNAME5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUNAME5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUNAME5Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_ZOKUNAME6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_ZOKUNAME6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_ZOKUNAME6Null()
            Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDUMMY7Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.DUMMY7Column.ColumnName)
        End Function

        Public Sub SetDUMMY7Null()
            Me(Me.tableESSYMAST2.DUMMY7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTH1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTH1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTH1Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTH1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTH2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTH2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTH2Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTH2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTH3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTH3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTH3Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTH3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTH4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTH4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTH4Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTH4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTH5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTH5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTH5Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTH5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTH6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTH6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTH6Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTH6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHYEAR1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHYEAR1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHYEAR1Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHYEAR2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHYEAR2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHYEAR2Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHYEAR3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHYEAR3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHYEAR3Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHYEAR4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHYEAR4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHYEAR4Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHYEAR5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHYEAR5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHYEAR5Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHYEAR6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHYEAR6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHYEAR6Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHMONTH1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHMONTH1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHMONTH1Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHMONTH2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHMONTH2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHMONTH2Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHMONTH3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHMONTH3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHMONTH3Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHMONTH4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHMONTH4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHMONTH4Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHMONTH5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHMONTH5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHMONTH5Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHMONTH6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHMONTH6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHMONTH6Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHDAY1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHDAY1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHDAY1Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHDAY1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHDAY2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHDAY2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHDAY2Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHDAY2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHDAY3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHDAY3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHDAY3Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHDAY3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHDAY4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHDAY4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHDAY4Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHDAY4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHDAY5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHDAY5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHDAY5Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHDAY5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_BURTHDAY6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_BURTHDAY6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_BURTHDAY6Null()
            Me(Me.tableESSYMAST2.NENCHO_BURTHDAY6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NENREI1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NENREI1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NENREI1Null()
            Me(Me.tableESSYMAST2.NENCHO_NENREI1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NENREI2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NENREI2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NENREI2Null()
            Me(Me.tableESSYMAST2.NENCHO_NENREI2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NENREI3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NENREI3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NENREI3Null()
            Me(Me.tableESSYMAST2.NENCHO_NENREI3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NENREI4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NENREI4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NENREI4Null()
            Me(Me.tableESSYMAST2.NENCHO_NENREI4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NENREI5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NENREI5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NENREI5Null()
            Me(Me.tableESSYMAST2.NENCHO_NENREI5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_NENREI6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_NENREI6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_NENREI6Null()
            Me(Me.tableESSYMAST2.NENCHO_NENREI6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_FUYO1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_FUYO1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_FUYO1Null()
            Me(Me.tableESSYMAST2.NENCHO_FUYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_FUYO2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_FUYO2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_FUYO2Null()
            Me(Me.tableESSYMAST2.NENCHO_FUYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_FUYO3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_FUYO3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_FUYO3Null()
            Me(Me.tableESSYMAST2.NENCHO_FUYO3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_FUYO4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_FUYO4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_FUYO4Null()
            Me(Me.tableESSYMAST2.NENCHO_FUYO4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_FUYO5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_FUYO5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_FUYO5Null()
            Me(Me.tableESSYMAST2.NENCHO_FUYO5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_FUYO6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_FUYO6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_FUYO6Null()
            Me(Me.tableESSYMAST2.NENCHO_FUYO6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_DOKYO1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_DOKYO1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_DOKYO1Null()
            Me(Me.tableESSYMAST2.NENCHO_DOKYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_DOKYO2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_DOKYO2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_DOKYO2Null()
            Me(Me.tableESSYMAST2.NENCHO_DOKYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_DOKYO3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_DOKYO3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_DOKYO3Null()
            Me(Me.tableESSYMAST2.NENCHO_DOKYO3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_DOKYO4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_DOKYO4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_DOKYO4Null()
            Me(Me.tableESSYMAST2.NENCHO_DOKYO4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_DOKYO5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_DOKYO5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_DOKYO5Null()
            Me(Me.tableESSYMAST2.NENCHO_DOKYO5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_DOKYO6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_DOKYO6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_DOKYO6Null()
            Me(Me.tableESSYMAST2.NENCHO_DOKYO6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_SYOGAI1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_SYOGAI1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_SYOGAI1Null()
            Me(Me.tableESSYMAST2.NENCHO_SYOGAI1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_SYOGAI2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_SYOGAI2Column.ColumnName)
        End Function

        Public Sub SetNENCHO_SYOGAI2Null()
            Me(Me.tableESSYMAST2.NENCHO_SYOGAI2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_SYOGAI3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_SYOGAI3Column.ColumnName)
        End Function

        Public Sub SetNENCHO_SYOGAI3Null()
            Me(Me.tableESSYMAST2.NENCHO_SYOGAI3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_SYOGAI4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_SYOGAI4Column.ColumnName)
        End Function

        Public Sub SetNENCHO_SYOGAI4Null()
            Me(Me.tableESSYMAST2.NENCHO_SYOGAI4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_SYOGAI5Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_SYOGAI5Column.ColumnName)
        End Function

        Public Sub SetNENCHO_SYOGAI5Null()
            Me(Me.tableESSYMAST2.NENCHO_SYOGAI5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_SYOGAI6Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_SYOGAI6Column.ColumnName)
        End Function

        Public Sub SetNENCHO_SYOGAI6Null()
            Me(Me.tableESSYMAST2.NENCHO_SYOGAI6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENCHO_TENKIYO1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NENCHO_TENKIYO1Column.ColumnName)
        End Function

        Public Sub SetNENCHO_TENKIYO1Null()
            Me(Me.tableESSYMAST2.NENCHO_TENKIYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
