Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKTITBL2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Friend ReadOnly Property KOJO_MIDASHI8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI8
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN8
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO8
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU8
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI9
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN9
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO9
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU9
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI10
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN10
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO10
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU10
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI11
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN11
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO11
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU11
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI12
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN12
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO12
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU12
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI13
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN13
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO13
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU13
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI14
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN14
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO14
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU14
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI15
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN15
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO15
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU15
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI16
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN16
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO16
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU16
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI17
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN17
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO17
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU17
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI18
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN18
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO18
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU18
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI19
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN19
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO19
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU19
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_MIDASHI20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_MIDASHI20
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KOHEN20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOHEN20
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_HUGO20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_HUGO20
            End Get
        End Property
        
        Friend ReadOnly Property KOJO_KAKU20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KAKU20
            End Get
        End Property
        
        Friend ReadOnly Property DAMY1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY1
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN1
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN2
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN3
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN4
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN5
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN6
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN7
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN8
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN9
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN10
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN11
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN12
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN13
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN14
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN15
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN16
            End Get
        End Property
        
        Friend ReadOnly Property TEATE_ZANGYOKBN17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_ZANGYOKBN17
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN1
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN2
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN3
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN4
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN5
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN6
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN7
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN8
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN9
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN10
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN11
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN12
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN13
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN14
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN15
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN16
            End Get
        End Property
        
        Friend ReadOnly Property KOYOKBN17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN17
            End Get
        End Property
        
        Friend ReadOnly Property DAMY2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY2
            End Get
        End Property
        
        Friend ReadOnly Property DAMY3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY3
            End Get
        End Property
        
        Friend ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property
        
        Friend ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property
        
        Friend ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As ESKTITBL2Row
            Get
                Return CType(Me.Rows(index),ESKTITBL2Row)
            End Get
        End Property
        
        Public Event ESKTITBL2RowChanged As ESKTITBL2RowChangeEventHandler
        
        Public Event ESKTITBL2RowChanging As ESKTITBL2RowChangeEventHandler
        
        Public Event ESKTITBL2RowDeleted As ESKTITBL2RowChangeEventHandler
        
        Public Event ESKTITBL2RowDeleting As ESKTITBL2RowChangeEventHandler
        
        Public Overloads Sub AddESKTITBL2Row(ByVal row As ESKTITBL2Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddESKTITBL2Row(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal TEATE_MIDASHI1 As String, ByVal TEATE_KOHEN1 As String, ByVal TEATE_HUGO1 As String, ByVal TEATE_KAKU1 As String, ByVal TEATE_MIDASHI2 As String, ByVal TEATE_KOHEN2 As String, ByVal TEATE_HUGO2 As String, ByVal TEATE_KAKU2 As String, ByVal TEATE_MIDASHI3 As String, ByVal TEATE_KOHEN3 As String, ByVal TEATE_HUGO3 As String, ByVal TEATE_KAKU3 As String, ByVal TEATE_MIDASHI4 As String, ByVal TEATE_KOHEN4 As String, ByVal TEATE_HUGO4 As String, ByVal TEATE_KAKU4 As String, ByVal TEATE_MIDASHI5 As String, ByVal TEATE_KOHEN5 As String, ByVal TEATE_HUGO5 As String, ByVal TEATE_KAKU5 As String, ByVal TEATE_MIDASHI6 As String, ByVal TEATE_KOHEN6 As String, ByVal TEATE_HUGO6 As String, ByVal TEATE_KAKU6 As String, ByVal TEATE_MIDASHI7 As String, ByVal TEATE_KOHEN7 As String, ByVal TEATE_HUGO7 As String, ByVal TEATE_KAKU7 As String, ByVal TEATE_MIDASHI8 As String, ByVal TEATE_KOHEN8 As String, ByVal TEATE_HUGO8 As String, ByVal TEATE_KAKU8 As String, ByVal TEATE_MIDASHI9 As String, ByVal TEATE_KOHEN9 As String, ByVal TEATE_HUGO9 As String, ByVal TEATE_KAKU9 As String, ByVal TEATE_MIDASHI10 As String, ByVal TEATE_KOHEN10 As String, ByVal TEATE_HUGO10 As String, ByVal TEATE_KAKU10 As String, ByVal TEATE_MIDASHI11 As String, ByVal TEATE_KOHEN11 As String, ByVal TEATE_HUGO11 As String, ByVal TEATE_KAKU11 As String, ByVal TEATE_MIDASHI12 As String, ByVal TEATE_KOHEN12 As String, ByVal TEATE_HUGO12 As String, ByVal TEATE_KAKU12 As String, ByVal TEATE_MIDASHI13 As String, ByVal TEATE_KOHEN13 As String, ByVal TEATE_HUGO13 As String, ByVal TEATE_KAKU13 As String, ByVal TEATE_MIDASHI14 As String, ByVal TEATE_KOHEN14 As String, ByVal TEATE_HUGO14 As String, ByVal TEATE_KAKU14 As String, ByVal TEATE_MIDASHI15 As String, ByVal TEATE_KOHEN15 As String, ByVal TEATE_HUGO15 As String, ByVal TEATE_KAKU15 As String, ByVal TEATE_MIDASHI16 As String, ByVal TEATE_KOHEN16 As String, ByVal TEATE_HUGO16 As String, ByVal TEATE_KAKU16 As String, ByVal TEATE_MIDASHI17 As String, ByVal TEATE_KOHEN17 As String, ByVal TEATE_HUGO17 As String, ByVal TEATE_KAKU17 As String, ByVal KOJO_MIDASHI1 As String, ByVal KOJO_KOHEN1 As String, ByVal KOJO_HUGO1 As String, ByVal KOJO_KAKU1 As String, ByVal KOJO_MIDASHI2 As String, ByVal KOJO_KOHEN2 As String, ByVal KOJO_HUGO2 As String, ByVal KOJO_KAKU2 As String, ByVal KOJO_MIDASHI3 As String, ByVal KOJO_KOHEN3 As String, ByVal KOJO_HUGO3 As String, ByVal KOJO_KAKU3 As String, ByVal KOJO_MIDASHI4 As String, ByVal KOJO_KOHEN4 As String, ByVal KOJO_HUGO4 As String, ByVal KOJO_KAKU4 As String, ByVal KOJO_MIDASHI5 As String, ByVal KOJO_KOHEN5 As String, ByVal KOJO_HUGO5 As String, ByVal KOJO_KAKU5 As String, ByVal KOJO_MIDASHI6 As String, ByVal KOJO_KOHEN6 As String, ByVal KOJO_HUGO6 As String, ByVal KOJO_KAKU6 As String, ByVal KOJO_MIDASHI7 As String, ByVal KOJO_KOHEN7 As String, ByVal KOJO_HUGO7 As String, ByVal KOJO_KAKU7 As String, ByVal KOJO_MIDASHI8 As String, ByVal KOJO_KOHEN8 As String, ByVal KOJO_HUGO8 As String, ByVal KOJO_KAKU8 As String, ByVal KOJO_MIDASHI9 As String, ByVal KOJO_KOHEN9 As String, ByVal KOJO_HUGO9 As String, ByVal KOJO_KAKU9 As String, ByVal KOJO_MIDASHI10 As String, ByVal KOJO_KOHEN10 As String, ByVal KOJO_HUGO10 As String, ByVal KOJO_KAKU10 As String, ByVal KOJO_MIDASHI11 As String, ByVal KOJO_KOHEN11 As String, ByVal KOJO_HUGO11 As String, ByVal KOJO_KAKU11 As String, ByVal KOJO_MIDASHI12 As String, ByVal KOJO_KOHEN12 As String, ByVal KOJO_HUGO12 As String, ByVal KOJO_KAKU12 As String, ByVal KOJO_MIDASHI13 As String, ByVal KOJO_KOHEN13 As String, ByVal KOJO_HUGO13 As String, ByVal KOJO_KAKU13 As String, ByVal KOJO_MIDASHI14 As String, ByVal KOJO_KOHEN14 As String, ByVal KOJO_HUGO14 As String, ByVal KOJO_KAKU14 As String, ByVal KOJO_MIDASHI15 As String, ByVal KOJO_KOHEN15 As String, ByVal KOJO_HUGO15 As String, ByVal KOJO_KAKU15 As String, ByVal KOJO_MIDASHI16 As String, ByVal KOJO_KOHEN16 As String, ByVal KOJO_HUGO16 As String, ByVal KOJO_KAKU16 As String, ByVal KOJO_MIDASHI17 As String, ByVal KOJO_KOHEN17 As String, ByVal KOJO_HUGO17 As String, ByVal KOJO_KAKU17 As String, ByVal KOJO_MIDASHI18 As String, ByVal KOJO_KOHEN18 As String, ByVal KOJO_HUGO18 As String, ByVal KOJO_KAKU18 As String, ByVal KOJO_MIDASHI19 As String, ByVal KOJO_KOHEN19 As String, ByVal KOJO_HUGO19 As String, ByVal KOJO_KAKU19 As String, ByVal KOJO_MIDASHI20 As String, ByVal KOJO_KOHEN20 As String, ByVal KOJO_HUGO20 As String, ByVal KOJO_KAKU20 As String, ByVal DAMY1 As String, ByVal TEATE_ZANGYOKBN1 As String, ByVal TEATE_ZANGYOKBN2 As String, ByVal TEATE_ZANGYOKBN3 As String, ByVal TEATE_ZANGYOKBN4 As String, ByVal TEATE_ZANGYOKBN5 As String, ByVal TEATE_ZANGYOKBN6 As String, ByVal TEATE_ZANGYOKBN7 As String, ByVal TEATE_ZANGYOKBN8 As String, ByVal TEATE_ZANGYOKBN9 As String, ByVal TEATE_ZANGYOKBN10 As String, ByVal TEATE_ZANGYOKBN11 As String, ByVal TEATE_ZANGYOKBN12 As String, ByVal TEATE_ZANGYOKBN13 As String, ByVal TEATE_ZANGYOKBN14 As String, ByVal TEATE_ZANGYOKBN15 As String, ByVal TEATE_ZANGYOKBN16 As String, ByVal TEATE_ZANGYOKBN17 As String, ByVal KOYOKBN1 As String, ByVal KOYOKBN2 As String, ByVal KOYOKBN3 As String, ByVal KOYOKBN4 As String, ByVal KOYOKBN5 As String, ByVal KOYOKBN6 As String, ByVal KOYOKBN7 As String, ByVal KOYOKBN8 As String, ByVal KOYOKBN9 As String, ByVal KOYOKBN10 As String, ByVal KOYOKBN11 As String, ByVal KOYOKBN12 As String, ByVal KOYOKBN13 As String, ByVal KOYOKBN14 As String, ByVal KOYOKBN15 As String, ByVal KOYOKBN16 As String, ByVal KOYOKBN17 As String, ByVal DAMY2 As String, ByVal DAMY3 As String, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As ESKTITBL2Row
            Dim rowESKTITBL2Row As ESKTITBL2Row = CType(Me.NewRow,ESKTITBL2Row)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, TEATE_MIDASHI1, TEATE_KOHEN1, TEATE_HUGO1, TEATE_KAKU1, TEATE_MIDASHI2, TEATE_KOHEN2, TEATE_HUGO2, TEATE_KAKU2, TEATE_MIDASHI3, TEATE_KOHEN3, TEATE_HUGO3, TEATE_KAKU3, TEATE_MIDASHI4, TEATE_KOHEN4, TEATE_HUGO4, TEATE_KAKU4, TEATE_MIDASHI5, TEATE_KOHEN5, TEATE_HUGO5, TEATE_KAKU5, TEATE_MIDASHI6, TEATE_KOHEN6, TEATE_HUGO6, TEATE_KAKU6, TEATE_MIDASHI7, TEATE_KOHEN7, TEATE_HUGO7, TEATE_KAKU7, TEATE_MIDASHI8, TEATE_KOHEN8, TEATE_HUGO8, TEATE_KAKU8, TEATE_MIDASHI9, TEATE_KOHEN9, TEATE_HUGO9, TEATE_KAKU9, TEATE_MIDASHI10, TEATE_KOHEN10, TEATE_HUGO10, TEATE_KAKU10, TEATE_MIDASHI11, TEATE_KOHEN11, TEATE_HUGO11, TEATE_KAKU11, TEATE_MIDASHI12, TEATE_KOHEN12, TEATE_HUGO12, TEATE_KAKU12, TEATE_MIDASHI13, TEATE_KOHEN13, TEATE_HUGO13, TEATE_KAKU13, TEATE_MIDASHI14, TEATE_KOHEN14, TEATE_HUGO14, TEATE_KAKU14, TEATE_MIDASHI15, TEATE_KOHEN15, TEATE_HUGO15, TEATE_KAKU15, TEATE_MIDASHI16, TEATE_KOHEN16, TEATE_HUGO16, TEATE_KAKU16, TEATE_MIDASHI17, TEATE_KOHEN17, TEATE_HUGO17, TEATE_KAKU17, KOJO_MIDASHI1, KOJO_KOHEN1, KOJO_HUGO1, KOJO_KAKU1, KOJO_MIDASHI2, KOJO_KOHEN2, KOJO_HUGO2, KOJO_KAKU2, KOJO_MIDASHI3, KOJO_KOHEN3, KOJO_HUGO3, KOJO_KAKU3, KOJO_MIDASHI4, KOJO_KOHEN4, KOJO_HUGO4, KOJO_KAKU4, KOJO_MIDASHI5, KOJO_KOHEN5, KOJO_HUGO5, KOJO_KAKU5, KOJO_MIDASHI6, KOJO_KOHEN6, KOJO_HUGO6, KOJO_KAKU6, KOJO_MIDASHI7, KOJO_KOHEN7, KOJO_HUGO7, KOJO_KAKU7, KOJO_MIDASHI8, KOJO_KOHEN8, KOJO_HUGO8, KOJO_KAKU8, KOJO_MIDASHI9, KOJO_KOHEN9, KOJO_HUGO9, KOJO_KAKU9, KOJO_MIDASHI10, KOJO_KOHEN10, KOJO_HUGO10, KOJO_KAKU10, KOJO_MIDASHI11, KOJO_KOHEN11, KOJO_HUGO11, KOJO_KAKU11, KOJO_MIDASHI12, KOJO_KOHEN12, KOJO_HUGO12, KOJO_KAKU12, KOJO_MIDASHI13, KOJO_KOHEN13, KOJO_HUGO13, KOJO_KAKU13, KOJO_MIDASHI14, KOJO_KOHEN14, KOJO_HUGO14, KOJO_KAKU14, KOJO_MIDASHI15, KOJO_KOHEN15, KOJO_HUGO15, KOJO_KAKU15, KOJO_MIDASHI16, KOJO_KOHEN16, KOJO_HUGO16, KOJO_KAKU16, KOJO_MIDASHI17, KOJO_KOHEN17, KOJO_HUGO17, KOJO_KAKU17, KOJO_MIDASHI18, KOJO_KOHEN18, KOJO_HUGO18, KOJO_KAKU18, KOJO_MIDASHI19, KOJO_KOHEN19, KOJO_HUGO19, KOJO_KAKU19, KOJO_MIDASHI20, KOJO_KOHEN20, KOJO_HUGO20, KOJO_KAKU20, DAMY1, TEATE_ZANGYOKBN1, TEATE_ZANGYOKBN2, TEATE_ZANGYOKBN3, TEATE_ZANGYOKBN4, TEATE_ZANGYOKBN5, TEATE_ZANGYOKBN6, TEATE_ZANGYOKBN7, TEATE_ZANGYOKBN8, TEATE_ZANGYOKBN9, TEATE_ZANGYOKBN10, TEATE_ZANGYOKBN11, TEATE_ZANGYOKBN12, TEATE_ZANGYOKBN13, TEATE_ZANGYOKBN14, TEATE_ZANGYOKBN15, TEATE_ZANGYOKBN16, TEATE_ZANGYOKBN17, KOYOKBN1, KOYOKBN2, KOYOKBN3, KOYOKBN4, KOYOKBN5, KOYOKBN6, KOYOKBN7, KOYOKBN8, KOYOKBN9, KOYOKBN10, KOYOKBN11, KOYOKBN12, KOYOKBN13, KOYOKBN14, KOYOKBN15, KOYOKBN16, KOYOKBN17, DAMY2, DAMY3, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowESKTITBL2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowESKTITBL2Row)
            Return rowESKTITBL2Row
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESKTITBL2DataTable = CType(MyBase.Clone,ESKTITBL2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESKTITBL2DataTable
        End Function
        
    End Class
    
End Class
