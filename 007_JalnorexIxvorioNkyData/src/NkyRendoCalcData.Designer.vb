' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyRendoCalcData
    Inherits Global.System.Data.DataSet

    Private tableC_NKyRendoCalc As C_NKyRendoCalcDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NKyRendoCalc() As C_NKyRendoCalcDataTable
        Get
            Return Me.tableC_NKyRendoCalc
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyRendoCalcData = CType(MyBase.Clone(), NkyRendoCalcData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NKyRendoCalc = CType(MyBase.Tables("C_NKyRendoCalc"), C_NKyRendoCalcDataTable)
        If Me.tableC_NKyRendoCalc IsNot Nothing Then
            Me.tableC_NKyRendoCalc.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyRendoCalcData"
        Me.tableC_NKyRendoCalc = New C_NKyRendoCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoCalc)
    End Sub

    Public Delegate Sub C_NKyRendoCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoCalcRowChangeEvent)

    Partial Public Class C_NKyRendoCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoCalcRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnKenpoShutokuYmd As Global.System.Data.DataColumn

        Private columnKenpoSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKaigoShutokuYmd As Global.System.Data.DataColumn

        Private columnKaigoSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKounenShutokuYmd As Global.System.Data.DataColumn

        Private columnKounenSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKikinShutokuYmd As Global.System.Data.DataColumn

        Private columnKikinSoshitsuYmd As Global.System.Data.DataColumn

        Private columnKoyouShutokuYmd As Global.System.Data.DataColumn

        Private columnKoyouSoshitsuYmd As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnBirthday As Global.System.Data.DataColumn

        Private columnNyushaYmd As Global.System.Data.DataColumn

        Private columnTaishokuYmd As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NKyRendoCalc"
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

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        Public ReadOnly Property KenpoShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KenpoSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KaigoShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaigoShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KaigoSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaigoSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KounenShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KounenSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KikinShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KikinSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinSoshitsuYmd
            End Get
        End Property

        Public ReadOnly Property KoyouShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouShutokuYmd
            End Get
        End Property

        Public ReadOnly Property KoyouSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouSoshitsuYmd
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

        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        Public ReadOnly Property NyushaYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNyushaYmd
            End Get
        End Property

        Public ReadOnly Property TaishokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuYmd
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoCalcRow
            Get
                Return CType(Me.Rows(index), C_NKyRendoCalcRow)
            End Get
        End Property

        Public Event C_NKyRendoCalcRowChanging As C_NKyRendoCalcRowChangeEventHandler

        Public Event C_NKyRendoCalcRowChanged As C_NKyRendoCalcRowChangeEventHandler

        Public Event C_NKyRendoCalcRowDeleting As C_NKyRendoCalcRowChangeEventHandler

        Public Event C_NKyRendoCalcRowDeleted As C_NKyRendoCalcRowChangeEventHandler

        Public Overloads Sub AddC_NKyRendoCalcRow(ByVal row As C_NKyRendoCalcRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddC_NKyRendoCalcRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer, ByVal pStartYmd As String, ByVal pKenpoShutokuYmd As Date, ByVal pKenpoSoshitsuYmd As Date, ByVal pKaigoShutokuYmd As Date, ByVal pKaigoSoshitsuYmd As Date, ByVal pKounenShutokuYmd As Date, ByVal pKounenSoshitsuYmd As Date, ByVal pKikinShutokuYmd As Date, ByVal pKikinSoshitsuYmd As Date, ByVal pKoyouShutokuYmd As Date, ByVal pKoyouSoshitsuYmd As Date, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pBirthday As Date, ByVal pNyushaYmd As Date, ByVal pTaishokuYmd As Date) As C_NKyRendoCalcRow
            Dim rowC_NKyRendoCalcRow As C_NKyRendoCalcRow = CType(Me.NewRow(), C_NKyRendoCalcRow)
            rowC_NKyRendoCalcRow.ItemArray = New Object() {pJimushoID, pNaibuID, pKanriID, pStartYmd, pKenpoShutokuYmd, pKenpoSoshitsuYmd, pKaigoShutokuYmd, pKaigoSoshitsuYmd, pKounenShutokuYmd, pKounenSoshitsuYmd, pKikinShutokuYmd, pKikinSoshitsuYmd, pKoyouShutokuYmd, pKoyouSoshitsuYmd, pLastUpdateUserID, pLastUpdateTime, pBirthday, pNyushaYmd, pTaishokuYmd}
            Me.Rows.Add(rowC_NKyRendoCalcRow)
            Return rowC_NKyRendoCalcRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoCalcDataTable = CType(MyBase.Clone(), C_NKyRendoCalcDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoCalcDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnKenpoShutokuYmd = MyBase.Columns("KenpoShutokuYmd")
            Me.columnKenpoSoshitsuYmd = MyBase.Columns("KenpoSoshitsuYmd")
            Me.columnKaigoShutokuYmd = MyBase.Columns("KaigoShutokuYmd")
            Me.columnKaigoSoshitsuYmd = MyBase.Columns("KaigoSoshitsuYmd")
            Me.columnKounenShutokuYmd = MyBase.Columns("KounenShutokuYmd")
            Me.columnKounenSoshitsuYmd = MyBase.Columns("KounenSoshitsuYmd")
            Me.columnKikinShutokuYmd = MyBase.Columns("KikinShutokuYmd")
            Me.columnKikinSoshitsuYmd = MyBase.Columns("KikinSoshitsuYmd")
            Me.columnKoyouShutokuYmd = MyBase.Columns("KoyouShutokuYmd")
            Me.columnKoyouSoshitsuYmd = MyBase.Columns("KoyouSoshitsuYmd")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnNyushaYmd = MyBase.Columns("NyushaYmd")
            Me.columnTaishokuYmd = MyBase.Columns("TaishokuYmd")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnKenpoShutokuYmd = New Global.System.Data.DataColumn("KenpoShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoShutokuYmd)
            Me.columnKenpoSoshitsuYmd = New Global.System.Data.DataColumn("KenpoSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoSoshitsuYmd)
            Me.columnKaigoShutokuYmd = New Global.System.Data.DataColumn("KaigoShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaigoShutokuYmd)
            Me.columnKaigoSoshitsuYmd = New Global.System.Data.DataColumn("KaigoSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaigoSoshitsuYmd)
            Me.columnKounenShutokuYmd = New Global.System.Data.DataColumn("KounenShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenShutokuYmd)
            Me.columnKounenSoshitsuYmd = New Global.System.Data.DataColumn("KounenSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenSoshitsuYmd)
            Me.columnKikinShutokuYmd = New Global.System.Data.DataColumn("KikinShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinShutokuYmd)
            Me.columnKikinSoshitsuYmd = New Global.System.Data.DataColumn("KikinSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinSoshitsuYmd)
            Me.columnKoyouShutokuYmd = New Global.System.Data.DataColumn("KoyouShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouShutokuYmd)
            Me.columnKoyouSoshitsuYmd = New Global.System.Data.DataColumn("KoyouSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouSoshitsuYmd)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnNyushaYmd = New Global.System.Data.DataColumn("NyushaYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNyushaYmd)
            Me.columnTaishokuYmd = New Global.System.Data.DataColumn("TaishokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuYmd)
        End Sub

        Public Function NewC_NKyRendoCalcRow() As C_NKyRendoCalcRow
            Return CType(Me.NewRow(), C_NKyRendoCalcRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoCalcRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoCalcRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NKyRendoCalcRowChanged(Me, New C_NKyRendoCalcRowChangeEvent(CType(e.Row, C_NKyRendoCalcRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoCalcRowChanging(Me, New C_NKyRendoCalcRowChangeEvent(CType(e.Row, C_NKyRendoCalcRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoCalcRowDeleted(Me, New C_NKyRendoCalcRowChangeEvent(CType(e.Row, C_NKyRendoCalcRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoCalcRowDeleting(Me, New C_NKyRendoCalcRowChangeEvent(CType(e.Row, C_NKyRendoCalcRow), e.Action))
        End Sub

        Public Sub RemoveC_NKyRendoCalcRow(ByVal row As C_NKyRendoCalcRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NKyRendoCalcRow
        Inherits Global.System.Data.DataRow

        Private tableC_NKyRendoCalc As C_NKyRendoCalcDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoCalc = CType(Me.Table, C_NKyRendoCalcDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoCalc.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoCalc.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoCalc.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoCalc.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoCalc.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoCalc.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoCalc.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoShutokuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KenpoShutokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KenpoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KenpoShutokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KenpoShutokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KenpoShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KenpoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoSoshitsuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KenpoSoshitsuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KenpoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KenpoSoshitsuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KenpoSoshitsuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KenpoSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KenpoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKaigoShutokuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KaigoShutokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KaigoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KaigoShutokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KaigoShutokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KaigoShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KaigoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKaigoSoshitsuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KaigoSoshitsuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KaigoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KaigoSoshitsuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KaigoSoshitsuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KaigoSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KaigoSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKounenShutokuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KounenShutokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KounenShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KounenShutokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KounenShutokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KounenShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KounenShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKounenSoshitsuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KounenSoshitsuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KounenSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KounenSoshitsuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KounenSoshitsuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KounenSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KounenSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKikinShutokuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KikinShutokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KikinShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KikinShutokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KikinShutokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KikinShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KikinShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKikinSoshitsuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KikinSoshitsuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KikinSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KikinSoshitsuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KikinSoshitsuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KikinSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KikinSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouShutokuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KoyouShutokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KoyouShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouShutokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KoyouShutokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KoyouShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KoyouShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouSoshitsuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.KoyouSoshitsuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.KoyouSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouSoshitsuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.KoyouSoshitsuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'KoyouSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.KoyouSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoCalc.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoCalc.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.BirthdayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        Public Property Birthday() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.BirthdayColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNyushaYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.NyushaYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NyushaYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.NyushaYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'NyushaYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTaishokuYmd() As Object
            Get
                Return Me(Me.tableC_NKyRendoCalc.TaishokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoCalc.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property TaishokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NKyRendoCalc.TaishokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoCalc' にある列 'TaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NKyRendoCalc.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableC_NKyRendoCalc.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableC_NKyRendoCalc.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableC_NKyRendoCalc.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableC_NKyRendoCalc.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KenpoShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKenpoShutokuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KenpoShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KenpoSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKenpoSoshitsuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KenpoSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaigoShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KaigoShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKaigoShutokuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KaigoShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaigoSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KaigoSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKaigoSoshitsuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KaigoSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KounenShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKounenShutokuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KounenShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KounenSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKounenSoshitsuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KounenSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KikinShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKikinShutokuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KikinShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KikinSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKikinSoshitsuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KikinSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KoyouShutokuYmdColumn.ColumnName)
        End Function

        Public Sub SetKoyouShutokuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KoyouShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.KoyouSoshitsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKoyouSoshitsuYmdNull()
            Me(Me.tableC_NKyRendoCalc.KoyouSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableC_NKyRendoCalc.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableC_NKyRendoCalc.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.BirthdayColumn.ColumnName)
        End Function

        Public Sub SetBirthdayNull()
            Me(Me.tableC_NKyRendoCalc.BirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNyushaYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.NyushaYmdColumn.ColumnName)
        End Function

        Public Sub SetNyushaYmdNull()
            Me(Me.tableC_NKyRendoCalc.NyushaYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTaishokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoCalc.TaishokuYmdColumn.ColumnName)
        End Function

        Public Sub SetTaishokuYmdNull()
            Me(Me.tableC_NKyRendoCalc.TaishokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NKyRendoCalcRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NKyRendoCalcRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NKyRendoCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NKyRendoCalcRow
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
