' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NKyRendoKeikatsukiMeisaiData
    Inherits Global.System.Data.DataSet

    Private tableC_NKyRendoKeikatsukiMeisai As C_NKyRendoKeikatsukiMeisaiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NKyRendoKeikatsukiMeisai() As C_NKyRendoKeikatsukiMeisaiDataTable
        Get
            Return Me.tableC_NKyRendoKeikatsukiMeisai
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NKyRendoKeikatsukiMeisaiData = CType(MyBase.Clone(), NKyRendoKeikatsukiMeisaiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NKyRendoKeikatsukiMeisai = CType(MyBase.Tables("C_NKyRendoKeikatsukiMeisai"), C_NKyRendoKeikatsukiMeisaiDataTable)
        If Me.tableC_NKyRendoKeikatsukiMeisai IsNot Nothing Then
            Me.tableC_NKyRendoKeikatsukiMeisai.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NKyRendoKeikatsukiMeisaiData"
        Me.tableC_NKyRendoKeikatsukiMeisai = New C_NKyRendoKeikatsukiMeisaiDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoKeikatsukiMeisai)
    End Sub

    Public Delegate Sub C_NKyRendoKeikatsukiMeisaiRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoKeikatsukiMeisaiRowChangeEvent)

    Partial Public Class C_NKyRendoKeikatsukiMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoKeikatsukiMeisaiRow)

        Private columnShainCode As Global.System.Data.DataColumn

        Private columnMeisaiID As Global.System.Data.DataColumn

        Private columnKyuyoShoyoKbn As Global.System.Data.DataColumn

        Private columnKyuyoTsukiKaiKbn As Global.System.Data.DataColumn

        Private columnShiKyuMonth As Global.System.Data.DataColumn

        Private columnShiKyuDay As Global.System.Data.DataColumn

        Private columnSoshikyu As Global.System.Data.DataColumn

        Private columnShahoKojo As Global.System.Data.DataColumn

        Private columnFuyosu As Global.System.Data.DataColumn

        Private columnGenzeigaku As Global.System.Data.DataColumn

        Private columnZeigaku As Global.System.Data.DataColumn

        Private columnShoyoZeiritsu As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NKyRendoKeikatsukiMeisai"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
            End Get
        End Property

        Public ReadOnly Property MeisaiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisaiID
            End Get
        End Property

        Public ReadOnly Property KyuyoShoyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShoyoKbn
            End Get
        End Property

        Public ReadOnly Property KyuyoTsukiKaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoTsukiKaiKbn
            End Get
        End Property

        Public ReadOnly Property ShiKyuMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiKyuMonth
            End Get
        End Property

        Public ReadOnly Property ShiKyuDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiKyuDay
            End Get
        End Property

        Public ReadOnly Property SoshikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoshikyu
            End Get
        End Property

        Public ReadOnly Property ShahoKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojo
            End Get
        End Property

        Public ReadOnly Property FuyosuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosu
            End Get
        End Property

        Public ReadOnly Property GenzeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenzeigaku
            End Get
        End Property

        Public ReadOnly Property ZeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigaku
            End Get
        End Property

        Public ReadOnly Property ShoyoZeiritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoZeiritsu
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoKeikatsukiMeisaiRow
            Get
                Return CType(Me.Rows(index), C_NKyRendoKeikatsukiMeisaiRow)
            End Get
        End Property

        Public Event C_NKyRendoKeikatsukiMeisaiRowChanging As C_NKyRendoKeikatsukiMeisaiRowChangeEventHandler

        Public Event C_NKyRendoKeikatsukiMeisaiRowChanged As C_NKyRendoKeikatsukiMeisaiRowChangeEventHandler

        Public Event C_NKyRendoKeikatsukiMeisaiRowDeleting As C_NKyRendoKeikatsukiMeisaiRowChangeEventHandler

        Public Event C_NKyRendoKeikatsukiMeisaiRowDeleted As C_NKyRendoKeikatsukiMeisaiRowChangeEventHandler

        Public Overloads Sub AddC_NKyRendoKeikatsukiMeisaiRow(ByVal row As C_NKyRendoKeikatsukiMeisaiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddC_NKyRendoKeikatsukiMeisaiRow(ByVal pShainCode As String, ByVal pMeisaiID As Integer, ByVal pKyuyoShoyoKbn As Integer, ByVal pKyuyoTsukiKaiKbn As Integer, ByVal pShiKyuMonth As String, ByVal pShiKyuDay As String, ByVal pSoshikyu As Decimal, ByVal pShahoKojo As Decimal, ByVal pFuyosu As Integer, ByVal pGenzeigaku As Decimal, ByVal pZeigaku As Decimal, ByVal pShoyoZeiritsu As Decimal) As C_NKyRendoKeikatsukiMeisaiRow
            Dim rowC_NKyRendoKeikatsukiMeisaiRow As C_NKyRendoKeikatsukiMeisaiRow = CType(Me.NewRow(), C_NKyRendoKeikatsukiMeisaiRow)
            rowC_NKyRendoKeikatsukiMeisaiRow.ItemArray = New Object() {pShainCode, pMeisaiID, pKyuyoShoyoKbn, pKyuyoTsukiKaiKbn, pShiKyuMonth, pShiKyuDay, pSoshikyu, pShahoKojo, pFuyosu, pGenzeigaku, pZeigaku, pShoyoZeiritsu}
            Me.Rows.Add(rowC_NKyRendoKeikatsukiMeisaiRow)
            Return rowC_NKyRendoKeikatsukiMeisaiRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoKeikatsukiMeisaiDataTable = CType(MyBase.Clone(), C_NKyRendoKeikatsukiMeisaiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoKeikatsukiMeisaiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnMeisaiID = MyBase.Columns("MeisaiID")
            Me.columnKyuyoShoyoKbn = MyBase.Columns("KyuyoShoyoKbn")
            Me.columnKyuyoTsukiKaiKbn = MyBase.Columns("KyuyoTsukiKaiKbn")
            Me.columnShiKyuMonth = MyBase.Columns("ShiKyuMonth")
            Me.columnShiKyuDay = MyBase.Columns("ShiKyuDay")
            Me.columnSoshikyu = MyBase.Columns("Soshikyu")
            Me.columnShahoKojo = MyBase.Columns("ShahoKojo")
            Me.columnFuyosu = MyBase.Columns("Fuyosu")
            Me.columnGenzeigaku = MyBase.Columns("Genzeigaku")
            Me.columnZeigaku = MyBase.Columns("Zeigaku")
            Me.columnShoyoZeiritsu = MyBase.Columns("ShoyoZeiritsu")
        End Sub

        Private Sub InitClass()
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnMeisaiID = New Global.System.Data.DataColumn("MeisaiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisaiID)
            Me.columnKyuyoShoyoKbn = New Global.System.Data.DataColumn("KyuyoShoyoKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShoyoKbn)
            Me.columnKyuyoTsukiKaiKbn = New Global.System.Data.DataColumn("KyuyoTsukiKaiKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoTsukiKaiKbn)
            Me.columnShiKyuMonth = New Global.System.Data.DataColumn("ShiKyuMonth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiKyuMonth)
            Me.columnShiKyuDay = New Global.System.Data.DataColumn("ShiKyuDay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiKyuDay)
            Me.columnSoshikyu = New Global.System.Data.DataColumn("Soshikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshikyu)
            Me.columnShahoKojo = New Global.System.Data.DataColumn("ShahoKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojo)
            Me.columnFuyosu = New Global.System.Data.DataColumn("Fuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosu)
            Me.columnGenzeigaku = New Global.System.Data.DataColumn("Genzeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenzeigaku)
            Me.columnZeigaku = New Global.System.Data.DataColumn("Zeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeigaku)
            Me.columnShoyoZeiritsu = New Global.System.Data.DataColumn("ShoyoZeiritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoZeiritsu)
        End Sub

        Public Function NewC_NKyRendoKeikatsukiMeisaiRow() As C_NKyRendoKeikatsukiMeisaiRow
            Return CType(Me.NewRow(), C_NKyRendoKeikatsukiMeisaiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoKeikatsukiMeisaiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoKeikatsukiMeisaiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NKyRendoKeikatsukiMeisaiRowChanged(Me, New C_NKyRendoKeikatsukiMeisaiRowChangeEvent(CType(e.Row, C_NKyRendoKeikatsukiMeisaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoKeikatsukiMeisaiRowChanging(Me, New C_NKyRendoKeikatsukiMeisaiRowChangeEvent(CType(e.Row, C_NKyRendoKeikatsukiMeisaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoKeikatsukiMeisaiRowDeleted(Me, New C_NKyRendoKeikatsukiMeisaiRowChangeEvent(CType(e.Row, C_NKyRendoKeikatsukiMeisaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoKeikatsukiMeisaiRowDeleting(Me, New C_NKyRendoKeikatsukiMeisaiRowChangeEvent(CType(e.Row, C_NKyRendoKeikatsukiMeisaiRow), e.Action))
        End Sub

        Public Sub RemoveC_NKyRendoKeikatsukiMeisaiRow(ByVal row As C_NKyRendoKeikatsukiMeisaiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NKyRendoKeikatsukiMeisaiRow
        Inherits Global.System.Data.DataRow

        Private tableC_NKyRendoKeikatsukiMeisai As C_NKyRendoKeikatsukiMeisaiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoKeikatsukiMeisai = CType(Me.Table, C_NKyRendoKeikatsukiMeisaiDataTable)
        End Sub

        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShainCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShainCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NMeisaiID() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.MeisaiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.MeisaiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property MeisaiID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoKeikatsukiMeisai.MeisaiIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.MeisaiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyuyoShoyoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoShoyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShoyoKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoShoyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyuyoTsukiKaiKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoTsukiKaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoTsukiKaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoTsukiKaiKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoTsukiKaiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoTsukiKaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShiKyuMonth() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuMonthColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShiKyuMonth() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuMonthColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShiKyuDay() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShiKyuDay() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuDayColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSoshikyu() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.SoshikyuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.SoshikyuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Soshikyu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NKyRendoKeikatsukiMeisai.SoshikyuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.SoshikyuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojo() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShahoKojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShahoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShahoKojoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShahoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFuyosu() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.FuyosuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Fuyosu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoKeikatsukiMeisai.FuyosuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGenzeigaku() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.GenzeigakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.GenzeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Genzeigaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NKyRendoKeikatsukiMeisai.GenzeigakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.GenzeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeigaku() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.ZeigakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ZeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Zeigaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NKyRendoKeikatsukiMeisai.ZeigakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ZeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoyoZeiritsu() As Object
            Get
                Return Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShoyoZeiritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShoyoZeiritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoZeiritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShoyoZeiritsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShoyoZeiritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsShainCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.ShainCodeColumn.ColumnName)
        End Function

        Public Sub SetShainCodeNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShainCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMeisaiIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.MeisaiIDColumn.ColumnName)
        End Function

        Public Sub SetMeisaiIDNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.MeisaiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyuyoShoyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoShoyoKbnColumn.ColumnName)
        End Function

        Public Sub SetKyuyoShoyoKbnNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoShoyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyuyoTsukiKaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoTsukiKaiKbnColumn.ColumnName)
        End Function

        Public Sub SetKyuyoTsukiKaiKbnNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.KyuyoTsukiKaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShiKyuMonthNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuMonthColumn.ColumnName)
        End Function

        Public Sub SetShiKyuMonthNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuMonthColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShiKyuDayNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuDayColumn.ColumnName)
        End Function

        Public Sub SetShiKyuDayNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShiKyuDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSoshikyuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.SoshikyuColumn.ColumnName)
        End Function

        Public Sub SetSoshikyuNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.SoshikyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.ShahoKojoColumn.ColumnName)
        End Function

        Public Sub SetShahoKojoNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShahoKojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFuyosuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.FuyosuColumn.ColumnName)
        End Function

        Public Sub SetFuyosuNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.FuyosuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGenzeigakuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.GenzeigakuColumn.ColumnName)
        End Function

        Public Sub SetGenzeigakuNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.GenzeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeigakuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.ZeigakuColumn.ColumnName)
        End Function

        Public Sub SetZeigakuNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.ZeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoyoZeiritsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKeikatsukiMeisai.ShoyoZeiritsuColumn.ColumnName)
        End Function

        Public Sub SetShoyoZeiritsuNull()
            Me(Me.tableC_NKyRendoKeikatsukiMeisai.ShoyoZeiritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NKyRendoKeikatsukiMeisaiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NKyRendoKeikatsukiMeisaiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NKyRendoKeikatsukiMeisaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NKyRendoKeikatsukiMeisaiRow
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
