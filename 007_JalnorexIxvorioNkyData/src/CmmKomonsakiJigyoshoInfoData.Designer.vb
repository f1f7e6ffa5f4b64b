' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmKomonsakiJigyoshoInfoData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmKomonsakiJigyoshoInfo As M_CmmKomonsakiJigyoshoInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmKomonsakiJigyoshoInfo() As M_CmmKomonsakiJigyoshoInfoDataTable
        Get
            Return Me.tableM_CmmKomonsakiJigyoshoInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmKomonsakiJigyoshoInfoData = CType(MyBase.Clone(), CmmKomonsakiJigyoshoInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmKomonsakiJigyoshoInfo = CType(MyBase.Tables("M_CmmKomonsakiJigyoshoInfo"), M_CmmKomonsakiJigyoshoInfoDataTable)
        If Me.tableM_CmmKomonsakiJigyoshoInfo IsNot Nothing Then
            Me.tableM_CmmKomonsakiJigyoshoInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmKomonsakiJigyoshoInfoData"
        Me.tableM_CmmKomonsakiJigyoshoInfo = New M_CmmKomonsakiJigyoshoInfoDataTable()
        MyBase.Tables.Add(Me.tableM_CmmKomonsakiJigyoshoInfo)
    End Sub

    Public Delegate Sub M_CmmKomonsakiJigyoshoInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomonsakiJigyoshoInfoRowChangeEvent)

    Partial Public Class M_CmmKomonsakiJigyoshoInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomonsakiJigyoshoInfoRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnJigyoshoCode As Global.System.Data.DataColumn

        Private columnJigyoshoName As Global.System.Data.DataColumn

        Private columnTodofuken As Global.System.Data.DataColumn

        Private columnShikuchosonCode As Global.System.Data.DataColumn

        Private columnAddress1 As Global.System.Data.DataColumn

        Private columnAddress2 As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnJigyoNaiyo As Global.System.Data.DataColumn

        Private columnSekininshaName As Global.System.Data.DataColumn

        Private columnKankei As Global.System.Data.DataColumn

        Private columnTodofukenZeiJimushoCode As Global.System.Data.DataColumn

        Private columnTodofukenZeiJimushoName As Global.System.Data.DataColumn

        Private columnShikuchosonYakubaCode As Global.System.Data.DataColumn

        Private columnShikuchosonYakubaname As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmKomonsakiJigyoshoInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Public ReadOnly Property JigyoshoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoCode
            End Get
        End Property

        Public ReadOnly Property JigyoshoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoName
            End Get
        End Property

        Public ReadOnly Property TodofukenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofuken
            End Get
        End Property

        Public ReadOnly Property ShikuchosonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonCode
            End Get
        End Property

        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property

        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property JigyoNaiyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoNaiyo
            End Get
        End Property

        Public ReadOnly Property SekininshaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSekininshaName
            End Get
        End Property

        Public ReadOnly Property KankeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKankei
            End Get
        End Property

        Public ReadOnly Property TodofukenZeiJimushoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofukenZeiJimushoCode
            End Get
        End Property

        Public ReadOnly Property TodofukenZeiJimushoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofukenZeiJimushoName
            End Get
        End Property

        Public ReadOnly Property ShikuchosonYakubaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonYakubaCode
            End Get
        End Property

        Public ReadOnly Property ShikuchosonYakubanameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonYakubaname
            End Get
        End Property

        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomonsakiJigyoshoInfoRow
            Get
                Return CType(Me.Rows(index), M_CmmKomonsakiJigyoshoInfoRow)
            End Get
        End Property

        Public Event M_CmmKomonsakiJigyoshoInfoRowChanging As M_CmmKomonsakiJigyoshoInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiJigyoshoInfoRowChanged As M_CmmKomonsakiJigyoshoInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiJigyoshoInfoRowDeleting As M_CmmKomonsakiJigyoshoInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiJigyoshoInfoRowDeleted As M_CmmKomonsakiJigyoshoInfoRowChangeEventHandler

        Public Overloads Sub AddM_CmmKomonsakiJigyoshoInfoRow(ByVal row As M_CmmKomonsakiJigyoshoInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmKomonsakiJigyoshoInfoRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pJigyoshoCode As Integer, ByVal pJigyoshoName As String, ByVal pTodofuken As String, ByVal pShikuchosonCode As String, ByVal pAddress1 As String, ByVal pAddress2 As String, ByVal pTel As String, ByVal pJigyoNaiyo As String, ByVal pSekininshaName As String, ByVal pKankei As Decimal, ByVal pTodofukenZeiJimushoCode As String, ByVal pTodofukenZeiJimushoName As String, ByVal pShikuchosonYakubaCode As String, ByVal pShikuchosonYakubaname As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_CmmKomonsakiJigyoshoInfoRow
            Dim rowM_CmmKomonsakiJigyoshoInfoRow As M_CmmKomonsakiJigyoshoInfoRow = CType(Me.NewRow(), M_CmmKomonsakiJigyoshoInfoRow)
            rowM_CmmKomonsakiJigyoshoInfoRow.ItemArray = New Object() {pJimushoID, pNaibuID, pJigyoshoCode, pJigyoshoName, pTodofuken, pShikuchosonCode, pAddress1, pAddress2, pTel, pJigyoNaiyo, pSekininshaName, pKankei, pTodofukenZeiJimushoCode, pTodofukenZeiJimushoName, pShikuchosonYakubaCode, pShikuchosonYakubaname, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_CmmKomonsakiJigyoshoInfoRow)
            Return rowM_CmmKomonsakiJigyoshoInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmKomonsakiJigyoshoInfoDataTable = CType(MyBase.Clone(), M_CmmKomonsakiJigyoshoInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmKomonsakiJigyoshoInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnJigyoshoCode = MyBase.Columns("JigyoshoCode")
            Me.columnJigyoshoName = MyBase.Columns("JigyoshoName")
            Me.columnTodofuken = MyBase.Columns("Todofuken")
            Me.columnShikuchosonCode = MyBase.Columns("ShikuchosonCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnJigyoNaiyo = MyBase.Columns("JigyoNaiyo")
            Me.columnSekininshaName = MyBase.Columns("SekininshaName")
            Me.columnKankei = MyBase.Columns("Kankei")
            Me.columnTodofukenZeiJimushoCode = MyBase.Columns("TodofukenZeiJimushoCode")
            Me.columnTodofukenZeiJimushoName = MyBase.Columns("TodofukenZeiJimushoName")
            Me.columnShikuchosonYakubaCode = MyBase.Columns("ShikuchosonYakubaCode")
            Me.columnShikuchosonYakubaname = MyBase.Columns("ShikuchosonYakubaname")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnJigyoshoCode = New Global.System.Data.DataColumn("JigyoshoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoCode)
            Me.columnJigyoshoName = New Global.System.Data.DataColumn("JigyoshoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoName)
            Me.columnTodofuken = New Global.System.Data.DataColumn("Todofuken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofuken)
            Me.columnShikuchosonCode = New Global.System.Data.DataColumn("ShikuchosonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikuchosonCode)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnJigyoNaiyo = New Global.System.Data.DataColumn("JigyoNaiyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoNaiyo)
            Me.columnSekininshaName = New Global.System.Data.DataColumn("SekininshaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSekininshaName)
            Me.columnKankei = New Global.System.Data.DataColumn("Kankei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKankei)
            Me.columnTodofukenZeiJimushoCode = New Global.System.Data.DataColumn("TodofukenZeiJimushoCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofukenZeiJimushoCode)
            Me.columnTodofukenZeiJimushoName = New Global.System.Data.DataColumn("TodofukenZeiJimushoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofukenZeiJimushoName)
            Me.columnShikuchosonYakubaCode = New Global.System.Data.DataColumn("ShikuchosonYakubaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikuchosonYakubaCode)
            Me.columnShikuchosonYakubaname = New Global.System.Data.DataColumn("ShikuchosonYakubaname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikuchosonYakubaname)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_CmmKomonsakiJigyoshoInfoRow() As M_CmmKomonsakiJigyoshoInfoRow
            Return CType(Me.NewRow(), M_CmmKomonsakiJigyoshoInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmKomonsakiJigyoshoInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmKomonsakiJigyoshoInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmKomonsakiJigyoshoInfoRowChanged(Me, New M_CmmKomonsakiJigyoshoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiJigyoshoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmKomonsakiJigyoshoInfoRowChanging(Me, New M_CmmKomonsakiJigyoshoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiJigyoshoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmKomonsakiJigyoshoInfoRowDeleted(Me, New M_CmmKomonsakiJigyoshoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiJigyoshoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmKomonsakiJigyoshoInfoRowDeleting(Me, New M_CmmKomonsakiJigyoshoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiJigyoshoInfoRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmKomonsakiJigyoshoInfoRow(ByVal row As M_CmmKomonsakiJigyoshoInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiJigyoshoInfoRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmKomonsakiJigyoshoInfo As M_CmmKomonsakiJigyoshoInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmKomonsakiJigyoshoInfo = CType(Me.Table, M_CmmKomonsakiJigyoshoInfoDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoCode() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTodofuken() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property Todofuken() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikuchosonCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAddress1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address1Column.ColumnName) = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address1Column.ColumnName) = value
            End Set
        End Property

        Public Property NAddress2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address2Column.ColumnName) = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address2Column.ColumnName) = value
            End Set
        End Property

        Public Property NTel() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TelColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoNaiyo() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoNaiyoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoNaiyoColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoNaiyo() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoNaiyoColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoNaiyoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSekininshaName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.SekininshaNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.SekininshaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property SekininshaName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.SekininshaNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.SekininshaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKankei() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.KankeiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.KankeiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kankei() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.KankeiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.KankeiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTodofukenZeiJimushoCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property TodofukenZeiJimushoCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTodofukenZeiJimushoName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property TodofukenZeiJimushoName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikuchosonYakubaCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonYakubaCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubaCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikuchosonYakubaname() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubanameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubanameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonYakubaname() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubanameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubanameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiJigyoshoInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiJigyoshoInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoCodeColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoCodeNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoNameColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoNameNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoshoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTodofukenNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenColumn.ColumnName)
        End Function

        Public Sub SetTodofukenNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikuchosonCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonCodeColumn.ColumnName)
        End Function

        Public Sub SetShikuchosonCodeNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.Address1Column.ColumnName)
        End Function

        Public Sub SetAddress1Null()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.Address2Column.ColumnName)
        End Function

        Public Sub SetAddress2Null()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.Address2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.TelColumn.ColumnName)
        End Function

        Public Sub SetTelNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoNaiyoNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoNaiyoColumn.ColumnName)
        End Function

        Public Sub SetJigyoNaiyoNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.JigyoNaiyoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSekininshaNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.SekininshaNameColumn.ColumnName)
        End Function

        Public Sub SetSekininshaNameNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.SekininshaNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKankeiNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.KankeiColumn.ColumnName)
        End Function

        Public Sub SetKankeiNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.KankeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTodofukenZeiJimushoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoCodeColumn.ColumnName)
        End Function

        Public Sub SetTodofukenZeiJimushoCodeNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTodofukenZeiJimushoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoNameColumn.ColumnName)
        End Function

        Public Sub SetTodofukenZeiJimushoNameNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.TodofukenZeiJimushoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikuchosonYakubaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubaCodeColumn.ColumnName)
        End Function

        Public Sub SetShikuchosonYakubaCodeNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikuchosonYakubanameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubanameColumn.ColumnName)
        End Function

        Public Sub SetShikuchosonYakubanameNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.ShikuchosonYakubanameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmKomonsakiJigyoshoInfo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiJigyoshoInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmKomonsakiJigyoshoInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmKomonsakiJigyoshoInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmKomonsakiJigyoshoInfoRow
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
