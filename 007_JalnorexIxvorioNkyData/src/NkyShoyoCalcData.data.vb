' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoCalcData
    ''' <summary>
    ''' Cached reference to the one typed table. InitClass sets it on construction and InitVars
    ''' re-points it after Clone, so the T_NkyShoyoCalc property never looks anything up.
    ''' </summary>
    Private tableT_NkyShoyoCalc As T_NkyShoyoCalcDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so the table is created and added while the DataSet
    ''' is in initialization mode. A new instance therefore holds exactly one table, named
    ''' "T_NkyShoyoCalc", under the DataSetName "NkyShoyoCalcData".
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field, not Tables("T_NkyShoyoCalc"). If that table is removed from Tables
    ''' or replaced there, this property keeps returning the old object until InitVars runs again.
    ''' </summary>
    Public ReadOnly Property T_NkyShoyoCalc() As T_NkyShoyoCalcDataTable
        Get
            Return Me.tableT_NkyShoyoCalc
        End Get
    End Property

    ''' <summary>
    ''' The base Clone builds a copy whose Tables collection holds copies of this instance's tables.
    ''' The typed field of the copy does not yet point at those, which is why the result is re-bound
    ''' before it is returned.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoCalcData = CType(MyBase.Clone(), NkyShoyoCalcData)
        ' Without this call the clone's T_NkyShoyoCalc property would not refer to the table
        ' actually held in the clone's Tables. Rows added through that property would then not
        ' reach the copy.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup name must stay equal to the TableName set in the table constructor. If no
        ' table has that name, the field becomes Nothing. If a table has the name but is a plain
        ' DataTable, CType throws InvalidCastException.
        Me.tableT_NkyShoyoCalc = CType(MyBase.Tables("T_NkyShoyoCalc"), T_NkyShoyoCalcDataTable)
        ' When the lookup found nothing, the table-level InitVars is skipped and the field simply
        ' stays Nothing.
        If Me.tableT_NkyShoyoCalc IsNot Nothing Then
            Me.tableT_NkyShoyoCalc.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' The same object is stored in the field and added to Tables. Reading or editing rows through
    ''' the property or through Tables("T_NkyShoyoCalc") therefore reaches the same rows.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoCalcData"
        Me.tableT_NkyShoyoCalc = New T_NkyShoyoCalcDataTable()
        MyBase.Tables.Add(Me.tableT_NkyShoyoCalc)
    End Sub

    ''' <summary>
    ''' Handler signature for row-change notifications that carry the typed row and its
    ''' DataRowAction, bundled in T_NkyShoyoCalcRowChangeEvent.
    ''' </summary>
    Public Delegate Sub T_NkyShoyoCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyShoyoCalcRowChangeEvent)

    Partial Public Class T_NkyShoyoCalcDataTable
        ''' <summary>
        ''' TableName is set before InitClass and EndInit run. The dataset's InitVars finds the
        ''' table by this exact string, "T_NkyShoyoCalc", so renaming it here breaks that lookup
        ''' after Clone.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyShoyoCalc"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each ...Column property in this class hands back its stored DataColumn field as is, with
        ''' no lookup by name. Changing settings on the returned column changes the table itself.
        ''' </summary>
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

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
            End Get
        End Property

        Public ReadOnly Property ShainNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainName
            End Get
        End Property

        Public ReadOnly Property ShainNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainNameFurigana
            End Get
        End Property

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property

        Public ReadOnly Property KoyouKbnNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnName
            End Get
        End Property

        Public ReadOnly Property BukaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaCode
            End Get
        End Property

        Public ReadOnly Property BukaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaName
            End Get
        End Property

        Public ReadOnly Property YakushokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuID
            End Get
        End Property

        Public ReadOnly Property YakushokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuName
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

        ''' <summary>
        ''' Shikyubi and the other columns below follow the same pattern. Only the row-side
        ''' accessors decide how a DBNull value in a column is surfaced to callers.
        ''' </summary>
        Public ReadOnly Property ShikyubiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyubi
            End Get
        End Property

        Public ReadOnly Property ShoyoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoName
            End Get
        End Property

        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        Public ReadOnly Property ShiharaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKbn
            End Get
        End Property

        Public ReadOnly Property KoyoHokenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyoHokenKbn
            End Get
        End Property

        Public ReadOnly Property RodoHokenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRodoHokenKbn
            End Get
        End Property

        Public ReadOnly Property RosaiHokenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRosaiHokenKbn
            End Get
        End Property

        ''' <summary>
        ''' TotalShikyu through SashihikiShikyu are exposed only as columns here. Reading their
        ''' values goes through the row indexer with each column's ColumnName.
        ''' </summary>
        Public ReadOnly Property TotalShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalShikyu
            End Get
        End Property

        Public ReadOnly Property KazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKazeiTaisho
            End Get
        End Property

        Public ReadOnly Property HikazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHikazeiTaisho
            End Get
        End Property

        Public ReadOnly Property ChinginShukeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChinginShukeiTaisho
            End Get
        End Property

        Public ReadOnly Property HoushuShukeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoushuShukeiTaisho
            End Get
        End Property

        Public ReadOnly Property FuyosuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosu
            End Get
        End Property

        Public ReadOnly Property FuyosuChoseiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosuChoseiKbn
            End Get
        End Property

        Public ReadOnly Property ChoseiMaeFuyosuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChoseiMaeFuyosu
            End Get
        End Property

        Public ReadOnly Property FuyosuChoseiNeedKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosuChoseiNeedKbn
            End Get
        End Property

        Public ReadOnly Property ShahoKeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKei
            End Get
        End Property

        Public ReadOnly Property KojoGokeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojoGokei
            End Get
        End Property

        Public ReadOnly Property ChoseiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChosei
            End Get
        End Property

        Public ReadOnly Property KojoSokeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojoSokei
            End Get
        End Property

        Public ReadOnly Property SashihikiShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSashihikiShikyu
            End Get
        End Property

        Public ReadOnly Property NenTotalShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenTotalShikyu
            End Get
        End Property

        Public ReadOnly Property NenTotalKazeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenTotalKazei
            End Get
        End Property

        Public ReadOnly Property ShotokuSanshutsuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuSanshutsuKbn
            End Get
        End Property

        Public ReadOnly Property ShotokuZeiRitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuZeiRitsu
            End Get
        End Property

        ''' <summary>
        ''' Kojo exists in this table but not in T_NkyShoyoMeisai. A name-by-name mapping between
        ''' the two tables therefore finds no match for it.
        ''' </summary>
        Public ReadOnly Property KojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojo
            End Get
        End Property

    End Class

    Partial Public Class T_NkyShoyoCalcRow
        ''' <summary>
        ''' Unlike the Decimal accessors in this row, this getter does not tolerate DBNull: reading
        ''' it on a row whose value was never set raises StrongTypingException.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' The row is indexed by the column's ColumnName. CType to Date fails with
                    ' InvalidCastException when the cell holds DBNull, or any value that cannot
                    ' convert to Date.
                    Return CType(Me(Me.tableT_NkyShoyoCalc.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    ' Rewraps the cast failure with a message saying the column value is DBNull
                    ' and keeps the original exception as the inner one. A non-DBNull value that
                    ' fails to convert gets the same message.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Stores the Date boxed. No typed setter for this column writes DBNull, so
                ' clearing it means writing Convert.DBNull through the row indexer.
                Me(Me.tableT_NkyShoyoCalc.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The raw cell value, DBNull included, goes to NullReplace.NDec instead of a direct cast,
        ''' so this getter has no StrongTypingException path. What a DBNull cell reads as is decided
        ''' by NDec. The setter always writes a Decimal, never DBNull.
        ''' </summary>
        Public Property GetsujiGenzeimaeRuikei() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeimaeRuikeiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeimaeRuikeiColumn.ColumnName) = value
            End Set
        End Property

        Public Property GetsujiGenzeimaeKojoZan() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeimaeKojoZanColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeimaeKojoZanColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same NDec read and boxed-Decimal write as the other Getsuji accessors. Each one indexes
        ''' its own column by ColumnName.
        ''' </summary>
        Public Property GetsujiGenzeimaeShotokuzei() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeimaeShotokuzeiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeimaeShotokuzeiColumn.ColumnName) = value
            End Set
        End Property

        Public Property GetsujiGenzeiGaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeiGakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeiGakuColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Last of the Decimal accessors. Like the others, a value written here cannot be turned
        ''' back into DBNull through the typed property.
        ''' </summary>
        Public Property GetsujiGenzeiZan() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeiZanColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.GetsujiGenzeiZanColumn.ColumnName) = value
            End Set
        End Property

    End Class

    Partial Public Class T_NkyShoyoCalcRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Row the event reports. It is set once in the constructor and exposed only through the
        ''' read-only Row property.
        ''' </summary>
        Private eventRow As T_NkyShoyoCalcRow

        ''' <summary>
        ''' What happened to the row, as a DataRowAction. Like eventRow, it is fixed at
        ''' construction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Both values are captured once. The event object cannot be changed afterwards, so every
        ''' handler that receives it sees the same row and action.
        ''' </summary>
        Public Sub New(ByVal row As T_NkyShoyoCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row object itself, not a copy. A handler that edits it changes the row in
        ''' the table.
        ''' </summary>
        Public ReadOnly Property Row() As T_NkyShoyoCalcRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Reports the DataRowAction given at construction.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class
