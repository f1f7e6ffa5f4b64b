Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKTITBL2Row
        Inherits Global.System.Data.DataRow
        
        Public Sub SetKOJO_HUGO13Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU13Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU13Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_MIDASHI14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI14Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_MIDASHI14Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KOHEN14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN14Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KOHEN14Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_HUGO14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO14Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_HUGO14Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU14Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU14Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_MIDASHI15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI15Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_MIDASHI15Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KOHEN15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN15Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KOHEN15Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_HUGO15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO15Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_HUGO15Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU15Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU15Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_MIDASHI16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI16Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_MIDASHI16Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KOHEN16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN16Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KOHEN16Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_HUGO16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO16Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_HUGO16Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU16Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU16Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_MIDASHI17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI17Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_MIDASHI17Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KOHEN17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN17Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KOHEN17Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_HUGO17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO17Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_HUGO17Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU17Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU17Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_MIDASHI18Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI18Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_MIDASHI18Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KOHEN18Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN18Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KOHEN18Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_HUGO18Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO18Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_HUGO18Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU18Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU18Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU18Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_MIDASHI19Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI19Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_MIDASHI19Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KOHEN19Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN19Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KOHEN19Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_HUGO19Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO19Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_HUGO19Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU19Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU19Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU19Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_MIDASHI20Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_MIDASHI20Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_MIDASHI20Null()
            Me(Me.tableESKTITBL2.KOJO_MIDASHI20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KOHEN20Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KOHEN20Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KOHEN20Null()
            Me(Me.tableESKTITBL2.KOJO_KOHEN20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_HUGO20Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_HUGO20Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_HUGO20Null()
            Me(Me.tableESKTITBL2.KOJO_HUGO20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJO_KAKU20Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOJO_KAKU20Column.ColumnName)
        End Function
        
        Public Sub SetKOJO_KAKU20Null()
            Me(Me.tableESKTITBL2.KOJO_KAKU20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDAMY1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.DAMY1Column.ColumnName)
        End Function
        
        Public Sub SetDAMY1Null()
            Me(Me.tableESKTITBL2.DAMY1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN1Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN2Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN3Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN4Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN5Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN6Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN7Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN8Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN9Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN10Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN11Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN12Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN13Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN14Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN15Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN16Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_ZANGYOKBN17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_ZANGYOKBN17Null()
            Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN1Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN1Null()
            Me(Me.tableESKTITBL2.KOYOKBN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN2Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN2Null()
            Me(Me.tableESKTITBL2.KOYOKBN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN3Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN3Null()
            Me(Me.tableESKTITBL2.KOYOKBN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN4Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN4Null()
            Me(Me.tableESKTITBL2.KOYOKBN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN5Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN5Null()
            Me(Me.tableESKTITBL2.KOYOKBN5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN6Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN6Null()
            Me(Me.tableESKTITBL2.KOYOKBN6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN7Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN7Null()
            Me(Me.tableESKTITBL2.KOYOKBN7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN8Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN8Null()
            Me(Me.tableESKTITBL2.KOYOKBN8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN9Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN9Null()
            Me(Me.tableESKTITBL2.KOYOKBN9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN10Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN10Null()
            Me(Me.tableESKTITBL2.KOYOKBN10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN11Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN11Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN11Null()
            Me(Me.tableESKTITBL2.KOYOKBN11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN12Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN12Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN12Null()
            Me(Me.tableESKTITBL2.KOYOKBN12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN13Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN13Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN13Null()
            Me(Me.tableESKTITBL2.KOYOKBN13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN14Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN14Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN14Null()
            Me(Me.tableESKTITBL2.KOYOKBN14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN15Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN15Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN15Null()
            Me(Me.tableESKTITBL2.KOYOKBN15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN16Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN16Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN16Null()
            Me(Me.tableESKTITBL2.KOYOKBN16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKBN17Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.KOYOKBN17Column.ColumnName)
        End Function
        
        Public Sub SetKOYOKBN17Null()
            Me(Me.tableESKTITBL2.KOYOKBN17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDAMY2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.DAMY2Column.ColumnName)
        End Function
        
        Public Sub SetDAMY2Null()
            Me(Me.tableESKTITBL2.DAMY2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDAMY3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.DAMY3Column.ColumnName)
        End Function
        
        Public Sub SetDAMY3Null()
            Me(Me.tableESKTITBL2.DAMY3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.RowVersionColumn.ColumnName)
        End Function
        
        Public Sub SetRowVersionNull()
            Me(Me.tableESKTITBL2.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableESKTITBL2.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.LastUpdateTimeColumn.ColumnName)
        End Function
        
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableESKTITBL2.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ESKTITBL2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ESKTITBL2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ESKTITBL2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ESKTITBL2Row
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
    
    Public Delegate Sub ESKTITBL2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESKTITBL2RowChangeEvent)
    
End Class
