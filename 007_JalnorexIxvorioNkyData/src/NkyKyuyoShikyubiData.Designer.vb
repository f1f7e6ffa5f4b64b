' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoShikyubiData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoShikyubi As M_NkyKyuyoShikyubiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoShikyubi() As M_NkyKyuyoShikyubiDataTable
        Get
            Return Me.tableM_NkyKyuyoShikyubi
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoShikyubiData = CType(MyBase.Clone(), NkyKyuyoShikyubiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoShikyubi = CType(MyBase.Tables("M_NkyKyuyoShikyubi"), M_NkyKyuyoShikyubiDataTable)
        If Me.tableM_NkyKyuyoShikyubi IsNot Nothing Then
            Me.tableM_NkyKyuyoShikyubi.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoShikyubiData"
        Me.tableM_NkyKyuyoShikyubi = New M_NkyKyuyoShikyubiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoShikyubi)
    End Sub

    Public Delegate Sub M_NkyKyuyoShikyubiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoShikyubiRowChangeEvent)

    Partial Public Class M_NkyKyuyoShikyubiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoShikyubiRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnShikyuKbnID As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShikyubi As Global.System.Data.DataColumn

        Private columnInputFlg As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnNengetsuSe As Global.System.Data.DataColumn

        Private columnBANGOU As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoShikyubi"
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

        Public ReadOnly Property ShikyuKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuKbnID
            End Get
        End Property

        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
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

        Public ReadOnly Property ShikyubiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyubi
            End Get
        End Property

        Public ReadOnly Property InputFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInputFlg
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

        Public ReadOnly Property NengetsuSeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNengetsuSe
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoShikyubiRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoShikyubiRow)
            End Get
        End Property

        Public Event M_NkyKyuyoShikyubiRowChanging As M_NkyKyuyoShikyubiRowChangeEventHandler

        Public Event M_NkyKyuyoShikyubiRowChanged As M_NkyKyuyoShikyubiRowChangeEventHandler

        Public Event M_NkyKyuyoShikyubiRowDeleting As M_NkyKyuyoShikyubiRowChangeEventHandler

        Public Event M_NkyKyuyoShikyubiRowDeleted As M_NkyKyuyoShikyubiRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoShikyubiRow(ByVal row As M_NkyKyuyoShikyubiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoShikyubiRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pShikyuKbnID As Integer, ByVal pTsuki As Integer, ByVal pKai As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShikyubi As Date, ByVal pInputFlg As Boolean, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pNengetsuSe As String) As M_NkyKyuyoShikyubiRow
            Dim rowM_NkyKyuyoShikyubiRow As M_NkyKyuyoShikyubiRow = CType(Me.NewRow(), M_NkyKyuyoShikyubiRow)
            rowM_NkyKyuyoShikyubiRow.ItemArray = New Object() {pJimushoID, pNaibuID, pShikyuKbnID, pTsuki, pKai, pStartYmd, pEndYmd, pShikyubi, pInputFlg, pRowVersion, pLastUpdateUserID, pLastUpdateTime, pNengetsuSe}
            Me.Rows.Add(rowM_NkyKyuyoShikyubiRow)
            Return rowM_NkyKyuyoShikyubiRow
        End Function

        Public Function FindByJimushoIDNaibuIDShikyuKbnIDTsukiKaiStartYmd(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pShikyuKbnID As Integer, ByVal pTsuki As Integer, ByVal pKai As Integer, ByVal pStartYmd As String) As M_NkyKyuyoShikyubiRow
            For Each row As M_NkyKyuyoShikyubiRow In Me.Rows
                If row.RowState <> Global.System.Data.DataRowState.Deleted AndAlso Global.System.Object.Equals(row(Me.columnJimushoID), CType(pJimushoID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnNaibuID), CType(pNaibuID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnShikyuKbnID), CType(pShikyuKbnID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnTsuki), CType(pTsuki, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKai), CType(pKai, Object)) AndAlso Global.System.Object.Equals(row(Me.columnStartYmd), CType(pStartYmd, Object)) Then
                    Return row
                End If
            Next
            Return Nothing
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoShikyubiDataTable = CType(MyBase.Clone(), M_NkyKyuyoShikyubiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoShikyubiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnShikyuKbnID = MyBase.Columns("ShikyuKbnID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShikyubi = MyBase.Columns("Shikyubi")
            Me.columnInputFlg = MyBase.Columns("InputFlg")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnNengetsuSe = MyBase.Columns("NengetsuSe")
            Me.columnBANGOU = MyBase.Columns("BANGOU")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnShikyuKbnID = New Global.System.Data.DataColumn("ShikyuKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuKbnID)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShikyubi = New Global.System.Data.DataColumn("Shikyubi", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyubi)
            Me.columnInputFlg = New Global.System.Data.DataColumn("InputFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInputFlg)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnNengetsuSe = New Global.System.Data.DataColumn("NengetsuSe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNengetsuSe)
            Me.columnBANGOU = New Global.System.Data.DataColumn("BANGOU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBANGOU)
        End Sub

        Public Function NewM_NkyKyuyoShikyubiRow() As M_NkyKyuyoShikyubiRow
            Return CType(Me.NewRow(), M_NkyKyuyoShikyubiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoShikyubiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoShikyubiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoShikyubiRowChanged(Me, New M_NkyKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyubiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoShikyubiRowChanging(Me, New M_NkyKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyubiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoShikyubiRowDeleted(Me, New M_NkyKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyubiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoShikyubiRowDeleting(Me, New M_NkyKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyubiRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoShikyubiRow(ByVal row As M_NkyKyuyoShikyubiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoShikyubiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoShikyubi As M_NkyKyuyoShikyubiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoShikyubi = CType(Me.Table, M_NkyKyuyoShikyubiDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyubi.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyubi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyubi.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyubi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.ShikyuKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyubi.ShikyuKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyubi.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyubi.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyubi.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyubi.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyubi.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyubi.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyubi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyubi.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyubi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyubi() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.ShikyubiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Shikyubi() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoShikyubi.ShikyubiColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoShikyubi' にある列 'Shikyubi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoShikyubi.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NInputFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.InputFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.InputFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property InputFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoShikyubi.InputFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoShikyubi.InputFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoShikyubi.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoShikyubi' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoShikyubi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoShikyubi' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNengetsuSe() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyubi.NengetsuSeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyubi.NengetsuSeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NengetsuSe() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyubi.NengetsuSeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyubi.NengetsuSeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoShikyubi.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoShikyubi.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.ShikyuKbnIDColumn.ColumnName)
        End Function

        Public Sub SetShikyuKbnIDNull()
            Me(Me.tableM_NkyKyuyoShikyubi.ShikyuKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableM_NkyKyuyoShikyubi.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableM_NkyKyuyoShikyubi.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoShikyubi.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoShikyubi.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyubiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.ShikyubiColumn.ColumnName)
        End Function

        Public Sub SetShikyubiNull()
            Me(Me.tableM_NkyKyuyoShikyubi.ShikyubiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInputFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.InputFlgColumn.ColumnName)
        End Function

        Public Sub SetInputFlgNull()
            Me(Me.tableM_NkyKyuyoShikyubi.InputFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoShikyubi.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoShikyubi.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNengetsuSeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyubi.NengetsuSeColumn.ColumnName)
        End Function

        Public Sub SetNengetsuSeNull()
            Me(Me.tableM_NkyKyuyoShikyubi.NengetsuSeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoShikyubiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoShikyubiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoShikyubiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoShikyubiRow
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
