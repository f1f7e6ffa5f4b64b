' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoGensenKouranData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShoyoGensenKouran As M_NkyShoyoGensenKouranDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShoyoGensenKouran() As M_NkyShoyoGensenKouranDataTable
        Get
            Return Me.tableM_NkyShoyoGensenKouran
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoGensenKouranData = CType(MyBase.Clone(), NkyShoyoGensenKouranData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShoyoGensenKouran = CType(MyBase.Tables("M_NkyShoyoGensenKouran"), M_NkyShoyoGensenKouranDataTable)
        If Me.tableM_NkyShoyoGensenKouran IsNot Nothing Then
            Me.tableM_NkyShoyoGensenKouran.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoGensenKouranData"
        Me.tableM_NkyShoyoGensenKouran = New M_NkyShoyoGensenKouranDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShoyoGensenKouran)
    End Sub

    Public Delegate Sub M_NkyShoyoGensenKouranRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoGensenKouranRowChangeEvent)

    Partial Public Class M_NkyShoyoGensenKouranDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShoyoGensenKouranRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnGyoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnGensenZeiRitsu As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo0 As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo1 As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo2 As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo3 As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo4 As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo5 As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo6 As Global.System.Data.DataColumn

        Private columnShahoKojoFuyo7 As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShoyoGensenKouran"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property GyoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGyoID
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

        Public ReadOnly Property GensenZeiRitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenZeiRitsu
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo0
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo1
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo2
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo3
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo4
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo5
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo6
            End Get
        End Property

        Public ReadOnly Property ShahoKojoFuyo7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoFuyo7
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShoyoGensenKouranRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoGensenKouranRow)
            End Get
        End Property

        Public Event M_NkyShoyoGensenKouranRowChanging As M_NkyShoyoGensenKouranRowChangeEventHandler

        Public Event M_NkyShoyoGensenKouranRowChanged As M_NkyShoyoGensenKouranRowChangeEventHandler

        Public Event M_NkyShoyoGensenKouranRowDeleting As M_NkyShoyoGensenKouranRowChangeEventHandler

        Public Event M_NkyShoyoGensenKouranRowDeleted As M_NkyShoyoGensenKouranRowChangeEventHandler

        Public Overloads Sub AddM_NkyShoyoGensenKouranRow(ByVal row As M_NkyShoyoGensenKouranRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShoyoGensenKouranRow(ByVal pJimushoID As String, ByVal pGyoID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pGensenZeiRitsu As Decimal, ByVal pShahoKojoFuyo0 As String, ByVal pShahoKojoFuyo1 As String, ByVal pShahoKojoFuyo2 As String, ByVal pShahoKojoFuyo3 As String, ByVal pShahoKojoFuyo4 As String, ByVal pShahoKojoFuyo5 As String, ByVal pShahoKojoFuyo6 As String, ByVal pShahoKojoFuyo7 As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShoyoGensenKouranRow
            Dim rowM_NkyShoyoGensenKouranRow As M_NkyShoyoGensenKouranRow = CType(Me.NewRow(), M_NkyShoyoGensenKouranRow)
            rowM_NkyShoyoGensenKouranRow.ItemArray = New Object() {pJimushoID, pGyoID, pStartYmd, pEndYmd, pGensenZeiRitsu, pShahoKojoFuyo0, pShahoKojoFuyo1, pShahoKojoFuyo2, pShahoKojoFuyo3, pShahoKojoFuyo4, pShahoKojoFuyo5, pShahoKojoFuyo6, pShahoKojoFuyo7, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShoyoGensenKouranRow)
            Return rowM_NkyShoyoGensenKouranRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShoyoGensenKouranDataTable = CType(MyBase.Clone(), M_NkyShoyoGensenKouranDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShoyoGensenKouranDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnGyoID = MyBase.Columns("GyoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnGensenZeiRitsu = MyBase.Columns("GensenZeiRitsu")
            Me.columnShahoKojoFuyo0 = MyBase.Columns("ShahoKojoFuyo0")
            Me.columnShahoKojoFuyo1 = MyBase.Columns("ShahoKojoFuyo1")
            Me.columnShahoKojoFuyo2 = MyBase.Columns("ShahoKojoFuyo2")
            Me.columnShahoKojoFuyo3 = MyBase.Columns("ShahoKojoFuyo3")
            Me.columnShahoKojoFuyo4 = MyBase.Columns("ShahoKojoFuyo4")
            Me.columnShahoKojoFuyo5 = MyBase.Columns("ShahoKojoFuyo5")
            Me.columnShahoKojoFuyo6 = MyBase.Columns("ShahoKojoFuyo6")
            Me.columnShahoKojoFuyo7 = MyBase.Columns("ShahoKojoFuyo7")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnGyoID = New Global.System.Data.DataColumn("GyoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGyoID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnGensenZeiRitsu = New Global.System.Data.DataColumn("GensenZeiRitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGensenZeiRitsu)
            Me.columnShahoKojoFuyo0 = New Global.System.Data.DataColumn("ShahoKojoFuyo0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo0)
            Me.columnShahoKojoFuyo1 = New Global.System.Data.DataColumn("ShahoKojoFuyo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo1)
            Me.columnShahoKojoFuyo2 = New Global.System.Data.DataColumn("ShahoKojoFuyo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo2)
            Me.columnShahoKojoFuyo3 = New Global.System.Data.DataColumn("ShahoKojoFuyo3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo3)
            Me.columnShahoKojoFuyo4 = New Global.System.Data.DataColumn("ShahoKojoFuyo4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo4)
            Me.columnShahoKojoFuyo5 = New Global.System.Data.DataColumn("ShahoKojoFuyo5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo5)
            Me.columnShahoKojoFuyo6 = New Global.System.Data.DataColumn("ShahoKojoFuyo6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo6)
            Me.columnShahoKojoFuyo7 = New Global.System.Data.DataColumn("ShahoKojoFuyo7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoFuyo7)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShoyoGensenKouranRow() As M_NkyShoyoGensenKouranRow
            Return CType(Me.NewRow(), M_NkyShoyoGensenKouranRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShoyoGensenKouranRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShoyoGensenKouranRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShoyoGensenKouranRowChanged(Me, New M_NkyShoyoGensenKouranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenKouranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShoyoGensenKouranRowChanging(Me, New M_NkyShoyoGensenKouranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenKouranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShoyoGensenKouranRowDeleted(Me, New M_NkyShoyoGensenKouranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenKouranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShoyoGensenKouranRowDeleting(Me, New M_NkyShoyoGensenKouranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenKouranRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShoyoGensenKouranRow(ByVal row As M_NkyShoyoGensenKouranRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShoyoGensenKouranRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShoyoGensenKouran As M_NkyShoyoGensenKouranDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShoyoGensenKouran = CType(Me.Table, M_NkyShoyoGensenKouranDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGyoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.GyoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property GyoID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoGensenKouran.GyoIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoGensenKouran.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGensenZeiRitsu() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.GensenZeiRitsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.GensenZeiRitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property GensenZeiRitsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShoyoGensenKouran.GensenZeiRitsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShoyoGensenKouran.GensenZeiRitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo0() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo0Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo0Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo0() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo0Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo0Column.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo1() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo1Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo1Column.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo2() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo2Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo2Column.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo3() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo3Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo3Column.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo4() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo4Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo4Column.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo5() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo5Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo5() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo5Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo5Column.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo6() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo6Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo6() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo6Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo6Column.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojoFuyo7() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo7Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo7Column.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojoFuyo7() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo7Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo7Column.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoGensenKouran.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoGensenKouran' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoGensenKouran.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoGensenKouran' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShoyoGensenKouran.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGyoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.GyoIDColumn.ColumnName)
        End Function

        Public Sub SetGyoIDNull()
            Me(Me.tableM_NkyShoyoGensenKouran.GyoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShoyoGensenKouran.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShoyoGensenKouran.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGensenZeiRitsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.GensenZeiRitsuColumn.ColumnName)
        End Function

        Public Sub SetGensenZeiRitsuNull()
            Me(Me.tableM_NkyShoyoGensenKouran.GensenZeiRitsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo0Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo0Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo0Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo0Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo1Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo1Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo2Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo2Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo3Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo3Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo3Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo4Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo4Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo4Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo5Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo5Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo5Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo6Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo6Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo6Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoFuyo7Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo7Column.ColumnName)
        End Function

        Public Sub SetShahoKojoFuyo7Null()
            Me(Me.tableM_NkyShoyoGensenKouran.ShahoKojoFuyo7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoGensenKouran.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenKouran.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoGensenKouran.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShoyoGensenKouranRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShoyoGensenKouranRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShoyoGensenKouranRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoGensenKouranRow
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
