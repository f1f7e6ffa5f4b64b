' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESSYOYO2Data
    Inherits Global.System.Data.DataSet

    Private tableESSYOYO2 As ESSYOYO2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESSYOYO2() As ESSYOYO2DataTable
        Get
            Return Me.tableESSYOYO2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESSYOYO2Data = CType(MyBase.Clone(), NkyDataIkoESSYOYO2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESSYOYO2 = CType(MyBase.Tables("ESSYOYO2"), ESSYOYO2DataTable)
        If Me.tableESSYOYO2 IsNot Nothing Then
            Me.tableESSYOYO2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESSYOYO2Data"
        Me.tableESSYOYO2 = New ESSYOYO2DataTable()
        MyBase.Tables.Add(Me.tableESSYOYO2)
    End Sub

    Public Delegate Sub ESSYOYO2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESSYOYO2RowChangeEvent)

    Partial Public Class ESSYOYO2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ESSYOYO2Row)

        Private columnFUYO As Global.System.Data.DataColumn

        Private columnHASUKIN As Global.System.Data.DataColumn

        Private columnKAIGO As Global.System.Data.DataColumn

        Private columnKENHO As Global.System.Data.DataColumn

        Private columnKOUNEN As Global.System.Data.DataColumn

        Private columnKOUSEI As Global.System.Data.DataColumn

        Private columnKOYO As Global.System.Data.DataColumn

        Private columnKOYOTAISYOGAKU As Global.System.Data.DataColumn

        Private columnKOZYO1 As Global.System.Data.DataColumn

        Private columnKOZYO2 As Global.System.Data.DataColumn

        Private columnKOZYO3 As Global.System.Data.DataColumn

        Private columnKOZYO4 As Global.System.Data.DataColumn

        Private columnKOZYOGAKU As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnSASIHIKI As Global.System.Data.DataColumn

        Private columnSCODE As Global.System.Data.DataColumn

        Private columnSIKYU As Global.System.Data.DataColumn

        Private columnSOSIKYU As Global.System.Data.DataColumn

        Private columnSYOTOKU As Global.System.Data.DataColumn

        Private columnSYOYO As Global.System.Data.DataColumn

        Private columnTEATE1 As Global.System.Data.DataColumn

        Private columnTEATE2 As Global.System.Data.DataColumn

        Private columnTEATE3 As Global.System.Data.DataColumn

        Private columnTEATE4 As Global.System.Data.DataColumn

        Private columnTYOSEI As Global.System.Data.DataColumn

        Private columnZEIRITU As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESSYOYO2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property FUYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYO
            End Get
        End Property

        Public ReadOnly Property HASUKINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHASUKIN
            End Get
        End Property

        Public ReadOnly Property KAIGOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKAIGO
            End Get
        End Property

        Public ReadOnly Property KENHOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKENHO
            End Get
        End Property

        Public ReadOnly Property KOUNENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOUNEN
            End Get
        End Property

        Public ReadOnly Property KOUSEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOUSEI
            End Get
        End Property

        Public ReadOnly Property KOYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYO
            End Get
        End Property

        Public ReadOnly Property KOYOTAISYOGAKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOTAISYOGAKU
            End Get
        End Property

        Public ReadOnly Property KOZYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOZYO1
            End Get
        End Property

        Public ReadOnly Property KOZYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOZYO2
            End Get
        End Property

        Public ReadOnly Property KOZYO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOZYO3
            End Get
        End Property

        Public ReadOnly Property KOZYO4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOZYO4
            End Get
        End Property

        Public ReadOnly Property KOZYOGAKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOZYOGAKU
            End Get
        End Property

        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
            End Get
        End Property

        Public ReadOnly Property SASIHIKIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSASIHIKI
            End Get
        End Property

        Public ReadOnly Property SCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSCODE
            End Get
        End Property

        Public ReadOnly Property SIKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU
            End Get
        End Property

        Public ReadOnly Property SOSIKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOSIKYU
            End Get
        End Property

        Public ReadOnly Property SYOTOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOTOKU
            End Get
        End Property

        Public ReadOnly Property SYOYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO
            End Get
        End Property

        Public ReadOnly Property TEATE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE1
            End Get
        End Property

        Public ReadOnly Property TEATE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE2
            End Get
        End Property

        Public ReadOnly Property TEATE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE3
            End Get
        End Property

        Public ReadOnly Property TEATE4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE4
            End Get
        End Property

        Public ReadOnly Property TYOSEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTYOSEI
            End Get
        End Property

        Public ReadOnly Property ZEIRITUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZEIRITU
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESSYOYO2Row
            Get
                Return CType(Me.Rows(index), ESSYOYO2Row)
            End Get
        End Property

        Public Event ESSYOYO2RowChanging As ESSYOYO2RowChangeEventHandler

        Public Event ESSYOYO2RowChanged As ESSYOYO2RowChangeEventHandler

        Public Event ESSYOYO2RowDeleting As ESSYOYO2RowChangeEventHandler

        Public Event ESSYOYO2RowDeleted As ESSYOYO2RowChangeEventHandler

        Public Overloads Sub AddESSYOYO2Row(ByVal row As ESSYOYO2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddESSYOYO2Row(ByVal pFUYO As String, ByVal pHASUKIN As String, ByVal pKAIGO As String, ByVal pKENHO As String, ByVal pKOUNEN As String, ByVal pKOUSEI As String, ByVal pKOYO As String, ByVal pKOYOTAISYOGAKU As String, ByVal pKOZYO1 As String, ByVal pKOZYO2 As String, ByVal pKOZYO3 As String, ByVal pKOZYO4 As String, ByVal pKOZYOGAKU As String, ByVal pKai As Integer, ByVal pSASIHIKI As String, ByVal pSCODE As String, ByVal pSIKYU As String, ByVal pSOSIKYU As String, ByVal pSYOTOKU As String, ByVal pSYOYO As String, ByVal pTEATE1 As String, ByVal pTEATE2 As String, ByVal pTEATE3 As String, ByVal pTEATE4 As String, ByVal pTYOSEI As String, ByVal pZEIRITU As String) As ESSYOYO2Row
            Dim rowESSYOYO2Row As ESSYOYO2Row = CType(Me.NewRow(), ESSYOYO2Row)
            rowESSYOYO2Row.ItemArray = New Object() {pFUYO, pHASUKIN, pKAIGO, pKENHO, pKOUNEN, pKOUSEI, pKOYO, pKOYOTAISYOGAKU, pKOZYO1, pKOZYO2, pKOZYO3, pKOZYO4, pKOZYOGAKU, pKai, pSASIHIKI, pSCODE, pSIKYU, pSOSIKYU, pSYOTOKU, pSYOYO, pTEATE1, pTEATE2, pTEATE3, pTEATE4, pTYOSEI, pZEIRITU}
            Me.Rows.Add(rowESSYOYO2Row)
            Return rowESSYOYO2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESSYOYO2DataTable = CType(MyBase.Clone(), ESSYOYO2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESSYOYO2DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnFUYO = MyBase.Columns("FUYO")
            Me.columnHASUKIN = MyBase.Columns("HASUKIN")
            Me.columnKAIGO = MyBase.Columns("KAIGO")
            Me.columnKENHO = MyBase.Columns("KENHO")
            Me.columnKOUNEN = MyBase.Columns("KOUNEN")
            Me.columnKOUSEI = MyBase.Columns("KOUSEI")
            Me.columnKOYO = MyBase.Columns("KOYO")
            Me.columnKOYOTAISYOGAKU = MyBase.Columns("KOYOTAISYOGAKU")
            Me.columnKOZYO1 = MyBase.Columns("KOZYO1")
            Me.columnKOZYO2 = MyBase.Columns("KOZYO2")
            Me.columnKOZYO3 = MyBase.Columns("KOZYO3")
            Me.columnKOZYO4 = MyBase.Columns("KOZYO4")
            Me.columnKOZYOGAKU = MyBase.Columns("KOZYOGAKU")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnSASIHIKI = MyBase.Columns("SASIHIKI")
            Me.columnSCODE = MyBase.Columns("SCODE")
            Me.columnSIKYU = MyBase.Columns("SIKYU")
            Me.columnSOSIKYU = MyBase.Columns("SOSIKYU")
            Me.columnSYOTOKU = MyBase.Columns("SYOTOKU")
            Me.columnSYOYO = MyBase.Columns("SYOYO")
            Me.columnTEATE1 = MyBase.Columns("TEATE1")
            Me.columnTEATE2 = MyBase.Columns("TEATE2")
            Me.columnTEATE3 = MyBase.Columns("TEATE3")
            Me.columnTEATE4 = MyBase.Columns("TEATE4")
            Me.columnTYOSEI = MyBase.Columns("TYOSEI")
            Me.columnZEIRITU = MyBase.Columns("ZEIRITU")
        End Sub

        Private Sub InitClass()
            Me.columnFUYO = New Global.System.Data.DataColumn("FUYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUYO)
            Me.columnHASUKIN = New Global.System.Data.DataColumn("HASUKIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHASUKIN)
            Me.columnKAIGO = New Global.System.Data.DataColumn("KAIGO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKAIGO)
            Me.columnKENHO = New Global.System.Data.DataColumn("KENHO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKENHO)
            Me.columnKOUNEN = New Global.System.Data.DataColumn("KOUNEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOUNEN)
            Me.columnKOUSEI = New Global.System.Data.DataColumn("KOUSEI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOUSEI)
            Me.columnKOYO = New Global.System.Data.DataColumn("KOYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYO)
            Me.columnKOYOTAISYOGAKU = New Global.System.Data.DataColumn("KOYOTAISYOGAKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOTAISYOGAKU)
            Me.columnKOZYO1 = New Global.System.Data.DataColumn("KOZYO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOZYO1)
            Me.columnKOZYO2 = New Global.System.Data.DataColumn("KOZYO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOZYO2)
            Me.columnKOZYO3 = New Global.System.Data.DataColumn("KOZYO3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOZYO3)
            Me.columnKOZYO4 = New Global.System.Data.DataColumn("KOZYO4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOZYO4)
            Me.columnKOZYOGAKU = New Global.System.Data.DataColumn("KOZYOGAKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOZYOGAKU)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnSASIHIKI = New Global.System.Data.DataColumn("SASIHIKI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSASIHIKI)
            Me.columnSCODE = New Global.System.Data.DataColumn("SCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSCODE)
            Me.columnSIKYU = New Global.System.Data.DataColumn("SIKYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIKYU)
            Me.columnSOSIKYU = New Global.System.Data.DataColumn("SOSIKYU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOSIKYU)
            Me.columnSYOTOKU = New Global.System.Data.DataColumn("SYOTOKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOTOKU)
            Me.columnSYOYO = New Global.System.Data.DataColumn("SYOYO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYOYO)
            Me.columnTEATE1 = New Global.System.Data.DataColumn("TEATE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE1)
            Me.columnTEATE2 = New Global.System.Data.DataColumn("TEATE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE2)
            Me.columnTEATE3 = New Global.System.Data.DataColumn("TEATE3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE3)
            Me.columnTEATE4 = New Global.System.Data.DataColumn("TEATE4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE4)
            Me.columnTYOSEI = New Global.System.Data.DataColumn("TYOSEI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTYOSEI)
            Me.columnZEIRITU = New Global.System.Data.DataColumn("ZEIRITU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZEIRITU)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,Tsuki,Kai,SCODE,SNO,KOYOKU,TH,DAMY1,SIKYU,SYOYO,TEATE1,TEATE2,TEATE3,TEATE4,TOKUGEN,KOZYO1,KOZYO2,KOZYO3,KOZYO4,DAMY2,KENHOKUBUN,KOUSEIKUBUN,SOSIKYU,KENHO,KOUSEI,KOYO,SYOTOKU,KOZYOGAKU,TYOSEI,HASUKIN,SASIHIKI,FUYO,IRAIBUNKC,FURIBUNKC,ZEIRITU,DAMY3,HYOJUN,KOUNEN,KAIGO,KOYOTAISYOGAKU")
        End Sub

        Public Function NewESSYOYO2Row() As ESSYOYO2Row
            Return CType(Me.NewRow(), ESSYOYO2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESSYOYO2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESSYOYO2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESSYOYO2RowChanged(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESSYOYO2RowChanging(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESSYOYO2RowDeleted(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESSYOYO2RowDeleting(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Public Sub RemoveESSYOYO2Row(ByVal row As ESSYOYO2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESSYOYO2Row
        Inherits Global.System.Data.DataRow

        Private tableESSYOYO2 As ESSYOYO2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESSYOYO2 = CType(Me.Table, ESSYOYO2DataTable)
        End Sub

        Public Property NFUYO() As Object
            Get
                Return Me(Me.tableESSYOYO2.FUYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.FUYOColumn.ColumnName) = value
            End Set
        End Property

        Public Property FUYO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.FUYOColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.FUYOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHASUKIN() As Object
            Get
                Return Me(Me.tableESSYOYO2.HASUKINColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.HASUKINColumn.ColumnName) = value
            End Set
        End Property

        Public Property HASUKIN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.HASUKINColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.HASUKINColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKAIGO() As Object
            Get
                Return Me(Me.tableESSYOYO2.KAIGOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KAIGOColumn.ColumnName) = value
            End Set
        End Property

        Public Property KAIGO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KAIGOColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KAIGOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKENHO() As Object
            Get
                Return Me(Me.tableESSYOYO2.KENHOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KENHOColumn.ColumnName) = value
            End Set
        End Property

        Public Property KENHO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KENHOColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KENHOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOUNEN() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOUNENColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOUNENColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOUNEN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOUNENColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOUNENColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOUSEI() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOUSEIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOUSEIColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOUSEI() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOUSEIColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOUSEIColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOYO() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOYOColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOYO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOYOColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOYOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOYOTAISYOGAKU() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOYOTAISYOGAKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOYOTAISYOGAKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOYOTAISYOGAKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOYOTAISYOGAKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOYOTAISYOGAKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOZYO1() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOZYO1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOZYO1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOZYO1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOZYO1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOZYO1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOZYO2() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOZYO2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOZYO2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOZYO2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOZYO2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOZYO2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOZYO3() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOZYO3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOZYO3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOZYO3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOZYO3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOZYO3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOZYO4() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOZYO4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOZYO4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOZYO4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOZYO4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOZYO4Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOZYOGAKU() As Object
            Get
                Return Me(Me.tableESSYOYO2.KOZYOGAKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KOZYOGAKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOZYOGAKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.KOZYOGAKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.KOZYOGAKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                Return Me(Me.tableESSYOYO2.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableESSYOYO2.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableESSYOYO2.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSASIHIKI() As Object
            Get
                Return Me(Me.tableESSYOYO2.SASIHIKIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.SASIHIKIColumn.ColumnName) = value
            End Set
        End Property

        Public Property SASIHIKI() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.SASIHIKIColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.SASIHIKIColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSCODE() As Object
            Get
                Return Me(Me.tableESSYOYO2.SCODEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.SCODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property SCODE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.SCODEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.SCODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSIKYU() As Object
            Get
                Return Me(Me.tableESSYOYO2.SIKYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.SIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property SIKYU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.SIKYUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.SIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSOSIKYU() As Object
            Get
                Return Me(Me.tableESSYOYO2.SOSIKYUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.SOSIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property SOSIKYU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.SOSIKYUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.SOSIKYUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSYOTOKU() As Object
            Get
                Return Me(Me.tableESSYOYO2.SYOTOKUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.SYOTOKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property SYOTOKU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.SYOTOKUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.SYOTOKUColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSYOYO() As Object
            Get
                Return Me(Me.tableESSYOYO2.SYOYOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.SYOYOColumn.ColumnName) = value
            End Set
        End Property

        Public Property SYOYO() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.SYOYOColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.SYOYOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE1() As Object
            Get
                Return Me(Me.tableESSYOYO2.TEATE1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.TEATE1Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.TEATE1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.TEATE1Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE2() As Object
            Get
                Return Me(Me.tableESSYOYO2.TEATE2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.TEATE2Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.TEATE2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.TEATE2Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE3() As Object
            Get
                Return Me(Me.tableESSYOYO2.TEATE3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.TEATE3Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.TEATE3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.TEATE3Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE4() As Object
            Get
                Return Me(Me.tableESSYOYO2.TEATE4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.TEATE4Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.TEATE4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.TEATE4Column.ColumnName) = value
            End Set
        End Property

        Public Property NTYOSEI() As Object
            Get
                Return Me(Me.tableESSYOYO2.TYOSEIColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.TYOSEIColumn.ColumnName) = value
            End Set
        End Property

        Public Property TYOSEI() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.TYOSEIColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.TYOSEIColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZEIRITU() As Object
            Get
                Return Me(Me.tableESSYOYO2.ZEIRITUColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYOYO2.ZEIRITUColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZEIRITU() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYOYO2.ZEIRITUColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYOYO2.ZEIRITUColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsFUYONull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.FUYOColumn.ColumnName)
        End Function

        Public Sub SetFUYONull()
            Me(Me.tableESSYOYO2.FUYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHASUKINNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.HASUKINColumn.ColumnName)
        End Function

        Public Sub SetHASUKINNull()
            Me(Me.tableESSYOYO2.HASUKINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKAIGONull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KAIGOColumn.ColumnName)
        End Function

        Public Sub SetKAIGONull()
            Me(Me.tableESSYOYO2.KAIGOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKENHONull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KENHOColumn.ColumnName)
        End Function

        Public Sub SetKENHONull()
            Me(Me.tableESSYOYO2.KENHOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOUNENNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOUNENColumn.ColumnName)
        End Function

        Public Sub SetKOUNENNull()
            Me(Me.tableESSYOYO2.KOUNENColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOUSEINull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOUSEIColumn.ColumnName)
        End Function

        Public Sub SetKOUSEINull()
            Me(Me.tableESSYOYO2.KOUSEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOYONull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOYOColumn.ColumnName)
        End Function

        Public Sub SetKOYONull()
            Me(Me.tableESSYOYO2.KOYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOYOTAISYOGAKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOYOTAISYOGAKUColumn.ColumnName)
        End Function

        Public Sub SetKOYOTAISYOGAKUNull()
            Me(Me.tableESSYOYO2.KOYOTAISYOGAKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOZYO1Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOZYO1Column.ColumnName)
        End Function

        Public Sub SetKOZYO1Null()
            Me(Me.tableESSYOYO2.KOZYO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOZYO2Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOZYO2Column.ColumnName)
        End Function

        Public Sub SetKOZYO2Null()
            Me(Me.tableESSYOYO2.KOZYO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOZYO3Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOZYO3Column.ColumnName)
        End Function

        Public Sub SetKOZYO3Null()
            Me(Me.tableESSYOYO2.KOZYO3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOZYO4Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOZYO4Column.ColumnName)
        End Function

        Public Sub SetKOZYO4Null()
            Me(Me.tableESSYOYO2.KOZYO4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOZYOGAKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KOZYOGAKUColumn.ColumnName)
        End Function

        Public Sub SetKOZYOGAKUNull()
            Me(Me.tableESSYOYO2.KOZYOGAKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableESSYOYO2.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSASIHIKINull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.SASIHIKIColumn.ColumnName)
        End Function

        Public Sub SetSASIHIKINull()
            Me(Me.tableESSYOYO2.SASIHIKIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSCODENull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.SCODEColumn.ColumnName)
        End Function

        Public Sub SetSCODENull()
            Me(Me.tableESSYOYO2.SCODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSIKYUNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.SIKYUColumn.ColumnName)
        End Function

        Public Sub SetSIKYUNull()
            Me(Me.tableESSYOYO2.SIKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSOSIKYUNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.SOSIKYUColumn.ColumnName)
        End Function

        Public Sub SetSOSIKYUNull()
            Me(Me.tableESSYOYO2.SOSIKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSYOTOKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.SYOTOKUColumn.ColumnName)
        End Function

        Public Sub SetSYOTOKUNull()
            Me(Me.tableESSYOYO2.SYOTOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSYOYONull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.SYOYOColumn.ColumnName)
        End Function

        Public Sub SetSYOYONull()
            Me(Me.tableESSYOYO2.SYOYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE1Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.TEATE1Column.ColumnName)
        End Function

        Public Sub SetTEATE1Null()
            Me(Me.tableESSYOYO2.TEATE1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE2Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.TEATE2Column.ColumnName)
        End Function

        Public Sub SetTEATE2Null()
            Me(Me.tableESSYOYO2.TEATE2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE3Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.TEATE3Column.ColumnName)
        End Function

        Public Sub SetTEATE3Null()
            Me(Me.tableESSYOYO2.TEATE3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE4Null() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.TEATE4Column.ColumnName)
        End Function

        Public Sub SetTEATE4Null()
            Me(Me.tableESSYOYO2.TEATE4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTYOSEINull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.TYOSEIColumn.ColumnName)
        End Function

        Public Sub SetTYOSEINull()
            Me(Me.tableESSYOYO2.TYOSEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZEIRITUNull() As Boolean
            Return Me.IsNull(Me.tableESSYOYO2.ZEIRITUColumn.ColumnName)
        End Function

        Public Sub SetZEIRITUNull()
            Me(Me.tableESSYOYO2.ZEIRITUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class ESSYOYO2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESSYOYO2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESSYOYO2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESSYOYO2Row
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

End Class
