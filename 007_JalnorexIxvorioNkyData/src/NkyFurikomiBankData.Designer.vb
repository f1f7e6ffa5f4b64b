' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyFurikomiBankData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyFurikomiBank As M_NkyFurikomiBankDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyFurikomiBank() As M_NkyFurikomiBankDataTable
        Get
            Return Me.tableM_NkyFurikomiBank
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyFurikomiBankData = CType(MyBase.Clone(), NkyFurikomiBankData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyFurikomiBank = CType(MyBase.Tables("M_NkyFurikomiBank"), M_NkyFurikomiBankDataTable)
        If Me.tableM_NkyFurikomiBank IsNot Nothing Then
            Me.tableM_NkyFurikomiBank.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyFurikomiBankData"
        Me.tableM_NkyFurikomiBank = New M_NkyFurikomiBankDataTable()
        MyBase.Tables.Add(Me.tableM_NkyFurikomiBank)
    End Sub

    Public Delegate Sub M_NkyFurikomiBankRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyFurikomiBankRowChangeEvent)

    Partial Public Class M_NkyFurikomiBankDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyFurikomiBankRow)

        Private columnFurikomiBankID As Global.System.Data.DataColumn

        Private columnBankCode As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnShitenName As Global.System.Data.DataColumn

        Private columnKozaShubetsu As Global.System.Data.DataColumn

        Private columnKozaCode As Global.System.Data.DataColumn

        Private columnKomonsakiName As Global.System.Data.DataColumn

        Private columnKomonsakiNameFurigana As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnBankNameFurigana As Global.System.Data.DataColumn

        Private columnShitenCode As Global.System.Data.DataColumn

        Private columnShitenNameFurigana As Global.System.Data.DataColumn

        Private columnFBCode As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyFurikomiBank"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property FurikomiBankIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurikomiBankID
            End Get
        End Property

        Public ReadOnly Property BankCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankCode
            End Get
        End Property

        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property

        Public ReadOnly Property ShitenNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenName
            End Get
        End Property

        Public ReadOnly Property KozaShubetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKozaShubetsu
            End Get
        End Property

        Public ReadOnly Property KozaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKozaCode
            End Get
        End Property

        Public ReadOnly Property KomonsakiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomonsakiName
            End Get
        End Property

        Public ReadOnly Property KomonsakiNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomonsakiNameFurigana
            End Get
        End Property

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

        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        Public ReadOnly Property BankNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankNameFurigana
            End Get
        End Property

        Public ReadOnly Property ShitenCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenCode
            End Get
        End Property

        Public ReadOnly Property ShitenNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenNameFurigana
            End Get
        End Property

        Public ReadOnly Property FBCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFBCode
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyFurikomiBankRow
            Get
                Return CType(Me.Rows(index), M_NkyFurikomiBankRow)
            End Get
        End Property

        Public Event M_NkyFurikomiBankRowChanging As M_NkyFurikomiBankRowChangeEventHandler

        Public Event M_NkyFurikomiBankRowChanged As M_NkyFurikomiBankRowChangeEventHandler

        Public Event M_NkyFurikomiBankRowDeleting As M_NkyFurikomiBankRowChangeEventHandler

        Public Event M_NkyFurikomiBankRowDeleted As M_NkyFurikomiBankRowChangeEventHandler

        Public Overloads Sub AddM_NkyFurikomiBankRow(ByVal row As M_NkyFurikomiBankRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyFurikomiBankRow(ByVal pFurikomiBankID As Integer, ByVal pBankCode As String, ByVal pBankName As String, ByVal pShitenName As String, ByVal pKozaShubetsu As Integer, ByVal pKozaCode As String, ByVal pKomonsakiName As String, ByVal pKomonsakiNameFurigana As String, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pBankNameFurigana As String, ByVal pShitenCode As String, ByVal pShitenNameFurigana As String, ByVal pFBCode As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyFurikomiBankRow
            Dim rowM_NkyFurikomiBankRow As M_NkyFurikomiBankRow = CType(Me.NewRow(), M_NkyFurikomiBankRow)
            rowM_NkyFurikomiBankRow.ItemArray = New Object() {pFurikomiBankID, pBankCode, pBankName, pShitenName, pKozaShubetsu, pKozaCode, pKomonsakiName, pKomonsakiNameFurigana, pJimushoID, pNaibuID, pStartYmd, pEndYmd, pBankNameFurigana, pShitenCode, pShitenNameFurigana, pFBCode, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyFurikomiBankRow)
            Return rowM_NkyFurikomiBankRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyFurikomiBankDataTable = CType(MyBase.Clone(), M_NkyFurikomiBankDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyFurikomiBankDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnFurikomiBankID = MyBase.Columns("FurikomiBankID")
            Me.columnBankCode = MyBase.Columns("BankCode")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnShitenName = MyBase.Columns("ShitenName")
            Me.columnKozaShubetsu = MyBase.Columns("KozaShubetsu")
            Me.columnKozaCode = MyBase.Columns("KozaCode")
            Me.columnKomonsakiName = MyBase.Columns("KomonsakiName")
            Me.columnKomonsakiNameFurigana = MyBase.Columns("KomonsakiNameFurigana")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnBankNameFurigana = MyBase.Columns("BankNameFurigana")
            Me.columnShitenCode = MyBase.Columns("ShitenCode")
            Me.columnShitenNameFurigana = MyBase.Columns("ShitenNameFurigana")
            Me.columnFBCode = MyBase.Columns("FBCode")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnFurikomiBankID = New Global.System.Data.DataColumn("FurikomiBankID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurikomiBankID)
            Me.columnBankCode = New Global.System.Data.DataColumn("BankCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankCode)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnShitenName = New Global.System.Data.DataColumn("ShitenName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenName)
            Me.columnKozaShubetsu = New Global.System.Data.DataColumn("KozaShubetsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaShubetsu)
            Me.columnKozaCode = New Global.System.Data.DataColumn("KozaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaCode)
            Me.columnKomonsakiName = New Global.System.Data.DataColumn("KomonsakiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKomonsakiName)
            Me.columnKomonsakiNameFurigana = New Global.System.Data.DataColumn("KomonsakiNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKomonsakiNameFurigana)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnBankNameFurigana = New Global.System.Data.DataColumn("BankNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankNameFurigana)
            Me.columnShitenCode = New Global.System.Data.DataColumn("ShitenCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenCode)
            Me.columnShitenNameFurigana = New Global.System.Data.DataColumn("ShitenNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenNameFurigana)
            Me.columnFBCode = New Global.System.Data.DataColumn("FBCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFBCode)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyFurikomiBankRow() As M_NkyFurikomiBankRow
            Return CType(Me.NewRow(), M_NkyFurikomiBankRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyFurikomiBankRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyFurikomiBankRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyFurikomiBankRowChanged(Me, New M_NkyFurikomiBankRowChangeEvent(CType(e.Row, M_NkyFurikomiBankRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyFurikomiBankRowChanging(Me, New M_NkyFurikomiBankRowChangeEvent(CType(e.Row, M_NkyFurikomiBankRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyFurikomiBankRowDeleted(Me, New M_NkyFurikomiBankRowChangeEvent(CType(e.Row, M_NkyFurikomiBankRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyFurikomiBankRowDeleting(Me, New M_NkyFurikomiBankRowChangeEvent(CType(e.Row, M_NkyFurikomiBankRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyFurikomiBankRow(ByVal row As M_NkyFurikomiBankRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyFurikomiBankRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyFurikomiBank As M_NkyFurikomiBankDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyFurikomiBank = CType(Me.Table, M_NkyFurikomiBankDataTable)
        End Sub

        Public Property NFurikomiBankID() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.FurikomiBankIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.FurikomiBankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FurikomiBankID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFurikomiBank.FurikomiBankIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFurikomiBank.FurikomiBankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankCode() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.BankCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.BankCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.BankCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.BankCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankName() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.BankNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.BankNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenName() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.ShitenNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.ShitenNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaShubetsu() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.KozaShubetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.KozaShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaShubetsu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFurikomiBank.KozaShubetsuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFurikomiBank.KozaShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaCode() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.KozaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.KozaCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKomonsakiName() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.KomonsakiNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.KomonsakiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KomonsakiName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.KomonsakiNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.KomonsakiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKomonsakiNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.KomonsakiNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.KomonsakiNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property KomonsakiNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.KomonsakiNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.KomonsakiNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFurikomiBank.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFurikomiBank.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.BankNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.BankNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.BankNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.BankNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenCode() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.ShitenCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.ShitenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.ShitenCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.ShitenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.ShitenNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.ShitenNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.ShitenNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.ShitenNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFBCode() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.FBCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.FBCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property FBCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.FBCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.FBCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyFurikomiBank.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyFurikomiBank' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyFurikomiBank.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFurikomiBank.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFurikomiBank.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyFurikomiBank.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFurikomiBank.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyFurikomiBank.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyFurikomiBank' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyFurikomiBank.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsFurikomiBankIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.FurikomiBankIDColumn.ColumnName)
        End Function

        Public Sub SetFurikomiBankIDNull()
            Me(Me.tableM_NkyFurikomiBank.FurikomiBankIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.BankCodeColumn.ColumnName)
        End Function

        Public Sub SetBankCodeNull()
            Me(Me.tableM_NkyFurikomiBank.BankCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.BankNameColumn.ColumnName)
        End Function

        Public Sub SetBankNameNull()
            Me(Me.tableM_NkyFurikomiBank.BankNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.ShitenNameColumn.ColumnName)
        End Function

        Public Sub SetShitenNameNull()
            Me(Me.tableM_NkyFurikomiBank.ShitenNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKozaShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.KozaShubetsuColumn.ColumnName)
        End Function

        Public Sub SetKozaShubetsuNull()
            Me(Me.tableM_NkyFurikomiBank.KozaShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKozaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.KozaCodeColumn.ColumnName)
        End Function

        Public Sub SetKozaCodeNull()
            Me(Me.tableM_NkyFurikomiBank.KozaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKomonsakiNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.KomonsakiNameColumn.ColumnName)
        End Function

        Public Sub SetKomonsakiNameNull()
            Me(Me.tableM_NkyFurikomiBank.KomonsakiNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKomonsakiNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.KomonsakiNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetKomonsakiNameFuriganaNull()
            Me(Me.tableM_NkyFurikomiBank.KomonsakiNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyFurikomiBank.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyFurikomiBank.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyFurikomiBank.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyFurikomiBank.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.BankNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetBankNameFuriganaNull()
            Me(Me.tableM_NkyFurikomiBank.BankNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.ShitenCodeColumn.ColumnName)
        End Function

        Public Sub SetShitenCodeNull()
            Me(Me.tableM_NkyFurikomiBank.ShitenCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.ShitenNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetShitenNameFuriganaNull()
            Me(Me.tableM_NkyFurikomiBank.ShitenNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFBCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.FBCodeColumn.ColumnName)
        End Function

        Public Sub SetFBCodeNull()
            Me(Me.tableM_NkyFurikomiBank.FBCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyFurikomiBank.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyFurikomiBank.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFurikomiBank.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyFurikomiBank.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyFurikomiBankRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyFurikomiBankRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyFurikomiBankRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyFurikomiBankRow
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
