' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmJimushoInfoData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmJimushoInfo As M_CmmJimushoInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmJimushoInfo() As M_CmmJimushoInfoDataTable
        Get
            Return Me.tableM_CmmJimushoInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmJimushoInfoData = CType(MyBase.Clone(), CmmJimushoInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmJimushoInfo = CType(MyBase.Tables("M_CmmJimushoInfo"), M_CmmJimushoInfoDataTable)
        If Me.tableM_CmmJimushoInfo IsNot Nothing Then
            Me.tableM_CmmJimushoInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmJimushoInfoData"
        Me.tableM_CmmJimushoInfo = New M_CmmJimushoInfoDataTable()
        MyBase.Tables.Add(Me.tableM_CmmJimushoInfo)
    End Sub

    Public Delegate Sub M_CmmJimushoInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmJimushoInfoRowChangeEvent)

    Partial Public Class M_CmmJimushoInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmJimushoInfoRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnZeirishiHoujinKbn As Global.System.Data.DataColumn

        Private columnShikibetsuNumber As Global.System.Data.DataColumn

        Private columnZeirishiName As Global.System.Data.DataColumn

        Private columnFurigana As Global.System.Data.DataColumn

        Private columnJimushoName As Global.System.Data.DataColumn

        Private columnZipCode As Global.System.Data.DataColumn

        Private columnAddress1 As Global.System.Data.DataColumn

        Private columnAddress2 As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnFax As Global.System.Data.DataColumn

        Private columnContactAddress1 As Global.System.Data.DataColumn

        Private columnContactAddress2 As Global.System.Data.DataColumn

        Private columnContactTel As Global.System.Data.DataColumn

        Private columnShozokuZeirishikai As Global.System.Data.DataColumn

        Private columnShibu As Global.System.Data.DataColumn

        Private columnZeirishiNumber As Global.System.Data.DataColumn

        Private columnHomePageAddress As Global.System.Data.DataColumn

        Private columnMailAddress As Global.System.Data.DataColumn

        Private columnTodofuken As Global.System.Data.DataColumn

        Private columnZeimushoCode As Global.System.Data.DataColumn

        Private columnZeimushoName As Global.System.Data.DataColumn

        Private columnZeirishiSelect As Global.System.Data.DataColumn

        Private columnZeirishiEntryKbn As Global.System.Data.DataColumn

        Private columnKanryoHyojiKbn As Global.System.Data.DataColumn

        Private columnExportFolderPath As Global.System.Data.DataColumn

        Private columnRiyoshaID As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmJimushoInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property ZeirishiHoujinKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeirishiHoujinKbn
            End Get
        End Property

        Public ReadOnly Property ShikibetsuNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikibetsuNumber
            End Get
        End Property

        Public ReadOnly Property ZeirishiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeirishiName
            End Get
        End Property

        Public ReadOnly Property FuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurigana
            End Get
        End Property

        Public ReadOnly Property JimushoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoName
            End Get
        End Property

        Public ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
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

        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property

        Public ReadOnly Property ContactAddress1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactAddress1
            End Get
        End Property

        Public ReadOnly Property ContactAddress2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactAddress2
            End Get
        End Property

        Public ReadOnly Property ContactTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactTel
            End Get
        End Property

        Public ReadOnly Property ShozokuZeirishikaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShozokuZeirishikai
            End Get
        End Property

        Public ReadOnly Property ShibuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShibu
            End Get
        End Property

        Public ReadOnly Property ZeirishiNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeirishiNumber
            End Get
        End Property

        Public ReadOnly Property HomePageAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHomePageAddress
            End Get
        End Property

        Public ReadOnly Property MailAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailAddress
            End Get
        End Property

        Public ReadOnly Property TodofukenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofuken
            End Get
        End Property

        Public ReadOnly Property ZeimushoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeimushoCode
            End Get
        End Property

        Public ReadOnly Property ZeimushoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeimushoName
            End Get
        End Property

        Public ReadOnly Property ZeirishiSelectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeirishiSelect
            End Get
        End Property

        Public ReadOnly Property ZeirishiEntryKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeirishiEntryKbn
            End Get
        End Property

        Public ReadOnly Property KanryoHyojiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanryoHyojiKbn
            End Get
        End Property

        Public ReadOnly Property ExportFolderPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExportFolderPath
            End Get
        End Property

        Public ReadOnly Property RiyoshaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRiyoshaID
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmJimushoInfoRow
            Get
                Return CType(Me.Rows(index), M_CmmJimushoInfoRow)
            End Get
        End Property

        Public Event M_CmmJimushoInfoRowChanging As M_CmmJimushoInfoRowChangeEventHandler

        Public Event M_CmmJimushoInfoRowChanged As M_CmmJimushoInfoRowChangeEventHandler

        Public Event M_CmmJimushoInfoRowDeleting As M_CmmJimushoInfoRowChangeEventHandler

        Public Event M_CmmJimushoInfoRowDeleted As M_CmmJimushoInfoRowChangeEventHandler

        Public Overloads Sub AddM_CmmJimushoInfoRow(ByVal row As M_CmmJimushoInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmJimushoInfoRow(ByVal pJimushoID As String, ByVal pZeirishiHoujinKbn As Integer, ByVal pShikibetsuNumber As String, ByVal pZeirishiName As String, ByVal pFurigana As String, ByVal pJimushoName As String, ByVal pZipCode As String, ByVal pAddress1 As String, ByVal pAddress2 As String, ByVal pTel As String, ByVal pFax As String, ByVal pContactAddress1 As String, ByVal pContactAddress2 As String, ByVal pContactTel As String, ByVal pShozokuZeirishikai As Integer, ByVal pShibu As String, ByVal pZeirishiNumber As Integer, ByVal pHomePageAddress As String, ByVal pMailAddress As String, ByVal pTodofuken As String, ByVal pZeimushoCode As String, ByVal pZeimushoName As String, ByVal pZeirishiSelect As String, ByVal pZeirishiEntryKbn As Integer, ByVal pKanryoHyojiKbn As Integer, ByVal pExportFolderPath As String, ByVal pRiyoshaID As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_CmmJimushoInfoRow
            Dim rowM_CmmJimushoInfoRow As M_CmmJimushoInfoRow = CType(Me.NewRow(), M_CmmJimushoInfoRow)
            rowM_CmmJimushoInfoRow.ItemArray = New Object() {pJimushoID, pZeirishiHoujinKbn, pShikibetsuNumber, pZeirishiName, pFurigana, pJimushoName, pZipCode, pAddress1, pAddress2, pTel, pFax, pContactAddress1, pContactAddress2, pContactTel, pShozokuZeirishikai, pShibu, pZeirishiNumber, pHomePageAddress, pMailAddress, pTodofuken, pZeimushoCode, pZeimushoName, pZeirishiSelect, pZeirishiEntryKbn, pKanryoHyojiKbn, pExportFolderPath, pRiyoshaID, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_CmmJimushoInfoRow)
            Return rowM_CmmJimushoInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmJimushoInfoDataTable = CType(MyBase.Clone(), M_CmmJimushoInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmJimushoInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnZeirishiHoujinKbn = MyBase.Columns("ZeirishiHoujinKbn")
            Me.columnShikibetsuNumber = MyBase.Columns("ShikibetsuNumber")
            Me.columnZeirishiName = MyBase.Columns("ZeirishiName")
            Me.columnFurigana = MyBase.Columns("Furigana")
            Me.columnJimushoName = MyBase.Columns("JimushoName")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnContactAddress1 = MyBase.Columns("ContactAddress1")
            Me.columnContactAddress2 = MyBase.Columns("ContactAddress2")
            Me.columnContactTel = MyBase.Columns("ContactTel")
            Me.columnShozokuZeirishikai = MyBase.Columns("ShozokuZeirishikai")
            Me.columnShibu = MyBase.Columns("Shibu")
            Me.columnZeirishiNumber = MyBase.Columns("ZeirishiNumber")
            Me.columnHomePageAddress = MyBase.Columns("HomePageAddress")
            Me.columnMailAddress = MyBase.Columns("MailAddress")
            Me.columnTodofuken = MyBase.Columns("Todofuken")
            Me.columnZeimushoCode = MyBase.Columns("ZeimushoCode")
            Me.columnZeimushoName = MyBase.Columns("ZeimushoName")
            Me.columnZeirishiSelect = MyBase.Columns("ZeirishiSelect")
            Me.columnZeirishiEntryKbn = MyBase.Columns("ZeirishiEntryKbn")
            Me.columnKanryoHyojiKbn = MyBase.Columns("KanryoHyojiKbn")
            Me.columnExportFolderPath = MyBase.Columns("ExportFolderPath")
            Me.columnRiyoshaID = MyBase.Columns("RiyoshaID")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnZeirishiHoujinKbn = New Global.System.Data.DataColumn("ZeirishiHoujinKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeirishiHoujinKbn)
            Me.columnShikibetsuNumber = New Global.System.Data.DataColumn("ShikibetsuNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikibetsuNumber)
            Me.columnZeirishiName = New Global.System.Data.DataColumn("ZeirishiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeirishiName)
            Me.columnFurigana = New Global.System.Data.DataColumn("Furigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurigana)
            Me.columnJimushoName = New Global.System.Data.DataColumn("JimushoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoName)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnContactAddress1 = New Global.System.Data.DataColumn("ContactAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactAddress1)
            Me.columnContactAddress2 = New Global.System.Data.DataColumn("ContactAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactAddress2)
            Me.columnContactTel = New Global.System.Data.DataColumn("ContactTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactTel)
            Me.columnShozokuZeirishikai = New Global.System.Data.DataColumn("ShozokuZeirishikai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShozokuZeirishikai)
            Me.columnShibu = New Global.System.Data.DataColumn("Shibu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShibu)
            Me.columnZeirishiNumber = New Global.System.Data.DataColumn("ZeirishiNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeirishiNumber)
            Me.columnHomePageAddress = New Global.System.Data.DataColumn("HomePageAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHomePageAddress)
            Me.columnMailAddress = New Global.System.Data.DataColumn("MailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailAddress)
            Me.columnTodofuken = New Global.System.Data.DataColumn("Todofuken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofuken)
            Me.columnZeimushoCode = New Global.System.Data.DataColumn("ZeimushoCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeimushoCode)
            Me.columnZeimushoName = New Global.System.Data.DataColumn("ZeimushoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeimushoName)
            Me.columnZeirishiSelect = New Global.System.Data.DataColumn("ZeirishiSelect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeirishiSelect)
            Me.columnZeirishiEntryKbn = New Global.System.Data.DataColumn("ZeirishiEntryKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeirishiEntryKbn)
            Me.columnKanryoHyojiKbn = New Global.System.Data.DataColumn("KanryoHyojiKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanryoHyojiKbn)
            Me.columnExportFolderPath = New Global.System.Data.DataColumn("ExportFolderPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportFolderPath)
            Me.columnRiyoshaID = New Global.System.Data.DataColumn("RiyoshaID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRiyoshaID)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_CmmJimushoInfoRow() As M_CmmJimushoInfoRow
            Return CType(Me.NewRow(), M_CmmJimushoInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmJimushoInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmJimushoInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmJimushoInfoRowChanged(Me, New M_CmmJimushoInfoRowChangeEvent(CType(e.Row, M_CmmJimushoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmJimushoInfoRowChanging(Me, New M_CmmJimushoInfoRowChangeEvent(CType(e.Row, M_CmmJimushoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmJimushoInfoRowDeleted(Me, New M_CmmJimushoInfoRowChangeEvent(CType(e.Row, M_CmmJimushoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmJimushoInfoRowDeleting(Me, New M_CmmJimushoInfoRowChangeEvent(CType(e.Row, M_CmmJimushoInfoRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmJimushoInfoRow(ByVal row As M_CmmJimushoInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmJimushoInfoRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmJimushoInfo As M_CmmJimushoInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmJimushoInfo = CType(Me.Table, M_CmmJimushoInfoDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeirishiHoujinKbn() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZeirishiHoujinKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiHoujinKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeirishiHoujinKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmJimushoInfo.ZeirishiHoujinKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiHoujinKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikibetsuNumber() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ShikibetsuNumberColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ShikibetsuNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikibetsuNumber() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ShikibetsuNumberColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ShikibetsuNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeirishiName() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZeirishiNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeirishiName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ZeirishiNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFurigana() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.FuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.FuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property Furigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.FuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.FuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoName() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.JimushoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.JimushoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.JimushoNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.JimushoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZipCode() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZipCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZipCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZipCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ZipCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ZipCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAddress1() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.Address1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.Address1Column.ColumnName) = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.Address1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.Address1Column.ColumnName) = value
            End Set
        End Property

        Public Property NAddress2() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.Address2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.Address2Column.ColumnName) = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.Address2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.Address2Column.ColumnName) = value
            End Set
        End Property

        Public Property NTel() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.TelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.TelColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFax() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.FaxColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.FaxColumn.ColumnName) = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.FaxColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.FaxColumn.ColumnName) = value
            End Set
        End Property

        Public Property NContactAddress1() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ContactAddress1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ContactAddress1Column.ColumnName) = value
            End Set
        End Property

        Public Property ContactAddress1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ContactAddress1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ContactAddress1Column.ColumnName) = value
            End Set
        End Property

        Public Property NContactAddress2() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ContactAddress2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ContactAddress2Column.ColumnName) = value
            End Set
        End Property

        Public Property ContactAddress2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ContactAddress2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ContactAddress2Column.ColumnName) = value
            End Set
        End Property

        Public Property NContactTel() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ContactTelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ContactTelColumn.ColumnName) = value
            End Set
        End Property

        Public Property ContactTel() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ContactTelColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ContactTelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShozokuZeirishikai() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ShozokuZeirishikaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ShozokuZeirishikaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShozokuZeirishikai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmJimushoInfo.ShozokuZeirishikaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmJimushoInfo.ShozokuZeirishikaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShibu() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ShibuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ShibuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Shibu() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ShibuColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ShibuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeirishiNumber() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZeirishiNumberColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeirishiNumber() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmJimushoInfo.ZeirishiNumberColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHomePageAddress() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.HomePageAddressColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.HomePageAddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property HomePageAddress() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.HomePageAddressColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.HomePageAddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property NMailAddress() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.MailAddressColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.MailAddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property MailAddress() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.MailAddressColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.MailAddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTodofuken() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.TodofukenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property Todofuken() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.TodofukenColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeimushoCode() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZeimushoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZeimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeimushoCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ZeimushoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ZeimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeimushoName() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZeimushoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZeimushoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeimushoName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ZeimushoNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ZeimushoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeirishiSelect() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZeirishiSelectColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiSelectColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeirishiSelect() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ZeirishiSelectColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiSelectColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeirishiEntryKbn() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ZeirishiEntryKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiEntryKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeirishiEntryKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmJimushoInfo.ZeirishiEntryKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmJimushoInfo.ZeirishiEntryKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanryoHyojiKbn() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.KanryoHyojiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.KanryoHyojiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanryoHyojiKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmJimushoInfo.KanryoHyojiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmJimushoInfo.KanryoHyojiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NExportFolderPath() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.ExportFolderPathColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.ExportFolderPathColumn.ColumnName) = value
            End Set
        End Property

        Public Property ExportFolderPath() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.ExportFolderPathColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.ExportFolderPathColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRiyoshaID() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.RiyoshaIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.RiyoshaIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property RiyoshaID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.RiyoshaIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.RiyoshaIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmJimushoInfo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmJimushoInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmJimushoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmJimushoInfo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmJimushoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmJimushoInfo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmJimushoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmJimushoInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmJimushoInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmJimushoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_CmmJimushoInfo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeirishiHoujinKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZeirishiHoujinKbnColumn.ColumnName)
        End Function

        Public Sub SetZeirishiHoujinKbnNull()
            Me(Me.tableM_CmmJimushoInfo.ZeirishiHoujinKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikibetsuNumberNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ShikibetsuNumberColumn.ColumnName)
        End Function

        Public Sub SetShikibetsuNumberNull()
            Me(Me.tableM_CmmJimushoInfo.ShikibetsuNumberColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeirishiNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZeirishiNameColumn.ColumnName)
        End Function

        Public Sub SetZeirishiNameNull()
            Me(Me.tableM_CmmJimushoInfo.ZeirishiNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.FuriganaColumn.ColumnName)
        End Function

        Public Sub SetFuriganaNull()
            Me(Me.tableM_CmmJimushoInfo.FuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.JimushoNameColumn.ColumnName)
        End Function

        Public Sub SetJimushoNameNull()
            Me(Me.tableM_CmmJimushoInfo.JimushoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZipCodeColumn.ColumnName)
        End Function

        Public Sub SetZipCodeNull()
            Me(Me.tableM_CmmJimushoInfo.ZipCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.Address1Column.ColumnName)
        End Function

        Public Sub SetAddress1Null()
            Me(Me.tableM_CmmJimushoInfo.Address1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.Address2Column.ColumnName)
        End Function

        Public Sub SetAddress2Null()
            Me(Me.tableM_CmmJimushoInfo.Address2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.TelColumn.ColumnName)
        End Function

        Public Sub SetTelNull()
            Me(Me.tableM_CmmJimushoInfo.TelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.FaxColumn.ColumnName)
        End Function

        Public Sub SetFaxNull()
            Me(Me.tableM_CmmJimushoInfo.FaxColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsContactAddress1Null() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ContactAddress1Column.ColumnName)
        End Function

        Public Sub SetContactAddress1Null()
            Me(Me.tableM_CmmJimushoInfo.ContactAddress1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsContactAddress2Null() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ContactAddress2Column.ColumnName)
        End Function

        Public Sub SetContactAddress2Null()
            Me(Me.tableM_CmmJimushoInfo.ContactAddress2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsContactTelNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ContactTelColumn.ColumnName)
        End Function

        Public Sub SetContactTelNull()
            Me(Me.tableM_CmmJimushoInfo.ContactTelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShozokuZeirishikaiNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ShozokuZeirishikaiColumn.ColumnName)
        End Function

        Public Sub SetShozokuZeirishikaiNull()
            Me(Me.tableM_CmmJimushoInfo.ShozokuZeirishikaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShibuNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ShibuColumn.ColumnName)
        End Function

        Public Sub SetShibuNull()
            Me(Me.tableM_CmmJimushoInfo.ShibuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeirishiNumberNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZeirishiNumberColumn.ColumnName)
        End Function

        Public Sub SetZeirishiNumberNull()
            Me(Me.tableM_CmmJimushoInfo.ZeirishiNumberColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHomePageAddressNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.HomePageAddressColumn.ColumnName)
        End Function

        Public Sub SetHomePageAddressNull()
            Me(Me.tableM_CmmJimushoInfo.HomePageAddressColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMailAddressNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.MailAddressColumn.ColumnName)
        End Function

        Public Sub SetMailAddressNull()
            Me(Me.tableM_CmmJimushoInfo.MailAddressColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTodofukenNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.TodofukenColumn.ColumnName)
        End Function

        Public Sub SetTodofukenNull()
            Me(Me.tableM_CmmJimushoInfo.TodofukenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeimushoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZeimushoCodeColumn.ColumnName)
        End Function

        Public Sub SetZeimushoCodeNull()
            Me(Me.tableM_CmmJimushoInfo.ZeimushoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeimushoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZeimushoNameColumn.ColumnName)
        End Function

        Public Sub SetZeimushoNameNull()
            Me(Me.tableM_CmmJimushoInfo.ZeimushoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeirishiSelectNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZeirishiSelectColumn.ColumnName)
        End Function

        Public Sub SetZeirishiSelectNull()
            Me(Me.tableM_CmmJimushoInfo.ZeirishiSelectColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeirishiEntryKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ZeirishiEntryKbnColumn.ColumnName)
        End Function

        Public Sub SetZeirishiEntryKbnNull()
            Me(Me.tableM_CmmJimushoInfo.ZeirishiEntryKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanryoHyojiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.KanryoHyojiKbnColumn.ColumnName)
        End Function

        Public Sub SetKanryoHyojiKbnNull()
            Me(Me.tableM_CmmJimushoInfo.KanryoHyojiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsExportFolderPathNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.ExportFolderPathColumn.ColumnName)
        End Function

        Public Sub SetExportFolderPathNull()
            Me(Me.tableM_CmmJimushoInfo.ExportFolderPathColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRiyoshaIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.RiyoshaIDColumn.ColumnName)
        End Function

        Public Sub SetRiyoshaIDNull()
            Me(Me.tableM_CmmJimushoInfo.RiyoshaIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmJimushoInfo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmJimushoInfo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmJimushoInfo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmJimushoInfo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmJimushoInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmJimushoInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmJimushoInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmJimushoInfoRow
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
