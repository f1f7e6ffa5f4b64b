' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    ''' <summary>
    ''' Backing field for the table property. InitClass sets it on construction and InitVars resets
    ''' it by name after Clone, so it points at the instance held in Tables rather than at a
    ''' separate copy.
    ''' </summary>
    Private tableC_NkyShotokuKakudaiOutputMeisai As C_NkyShotokuKakudaiOutputMeisaiDataTable

    ''' <summary>
    ''' InitClass runs between BeginInit and EndInit. A newly constructed set therefore already
    ''' holds its single table, and the property returns it at once.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field without searching Tables. If the table is later removed from
    ''' Tables, this field still refers to it until InitVars runs again.
    ''' </summary>
    Public ReadOnly Property C_NkyShotokuKakudaiOutputMeisai() As C_NkyShotokuKakudaiOutputMeisaiDataTable
        Get
            Return Me.tableC_NkyShotokuKakudaiOutputMeisai
        End Get
    End Property

    ''' <summary>
    ''' Base Clone copies the structure but not the rows, into a new instance of the same runtime
    ''' type, which is why the CType cast holds. InitVars then binds the copy's field to the table
    ''' found by name in the copy's own Tables.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CNkyShotokuKakudaiOutputMeisaiData = CType(MyBase.Clone(), CNkyShotokuKakudaiOutputMeisaiData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The lookup uses the same name the table constructor assigns. If no table has that name,
    ''' Tables returns Nothing, the field becomes Nothing and the check skips the nested InitVars. A
    ''' table with that name but a different class makes CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableC_NkyShotokuKakudaiOutputMeisai = CType(MyBase.Tables("C_NkyShotokuKakudaiOutputMeisai"), C_NkyShotokuKakudaiOutputMeisaiDataTable)
        If Me.tableC_NkyShotokuKakudaiOutputMeisai IsNot Nothing Then
            Me.tableC_NkyShotokuKakudaiOutputMeisai.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' DataSetName becomes the root element name when the set is written as XML. The table's name
    ''' comes from its own constructor and must stay equal to the string InitVars searches for;
    ''' otherwise the field is Nothing after Clone.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "CNkyShotokuKakudaiOutputMeisaiData"
        Me.tableC_NkyShotokuKakudaiOutputMeisai = New C_NkyShotokuKakudaiOutputMeisaiDataTable()
        MyBase.Tables.Add(Me.tableC_NkyShotokuKakudaiOutputMeisai)
    End Sub

    ''' <summary>
    ''' Signature for the table's four typed row events. The sender is the table, and the argument
    ''' carries the typed row and the DataRowAction.
    ''' </summary>
    Public Delegate Sub C_NkyShotokuKakudaiOutputMeisaiRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyShotokuKakudaiOutputMeisaiRowChangeEvent)

    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiDataTable
        ''' <summary>
        ''' TableName is assigned before InitClass, so everything InitClass sets up is created under
        ''' that name. This is also the name the DataSet's InitVars looks up, and BeginInit and
        ''' EndInit bracket the setup as ISupportInitialize expects.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NkyShotokuKakudaiOutputMeisai"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each column property returns a DataColumn cached in a table field, so callers get the
        ''' column object without going through Columns. A field that has not been assigned is
        ''' Nothing, and the row accessors then fail with NullReferenceException when they read its
        ''' ColumnName.
        ''' </summary>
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

        ''' <summary>
        ''' Only the column object is exposed here. The row reads and writes its value through this
        ''' object's current ColumnName, so renaming the column does not break those accessors.
        ''' </summary>
        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        Public ReadOnly Property RodoHokenYakushokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRodoHokenYakushokuKbn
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

        ''' <summary>
        ''' First of twelve KyuyoShikyu columns numbered 1 to 12, each a separate column with its
        ''' own property. There is no indexed accessor over the series, so code that handles all
        ''' twelve must name each property.
        ''' </summary>
        Public ReadOnly Property KyuyoShikyu1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu1
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu2
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu3
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu4
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu5
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu6
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu7
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu8
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu9
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu10
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu11
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyu12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu12
            End Get
        End Property

        ''' <summary>
        ''' ShoyoShikyu series with the same 1 to 12 layout as the KyuyoShikyu properties. Each
        ''' number again maps to its own field and column.
        ''' </summary>
        Public ReadOnly Property ShoyoShikyu1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu1
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu2
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu3
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu4
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu5
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu6
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu7
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu8
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu9
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu10
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu11
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyu12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu12
            End Get
        End Property

        ''' <summary>
        ''' A single column placed between the numbered series. The order of these properties is
        ''' only declaration order and does not fix the column's ordinal in Columns.
        ''' </summary>
        Public ReadOnly Property ZennenShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZennenShainCode
            End Get
        End Property

        ''' <summary>
        ''' The KyuyoShikyuHikazei series begins here, again twelve independent columns numbered 1
        ''' to 12, each with a dedicated field.
        ''' </summary>
        Public ReadOnly Property KyuyoShikyuHikazei1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei1
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei2
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei3
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei4
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei5
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei6
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei7
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei8
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei9
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei10
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei11
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuHikazei12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuHikazei12
            End Get
        End Property

        ''' <summary>
        ''' ShoyoShikyuHikazei series, twelve columns numbered 1 to 12. It parallels the
        ''' KyuyoShikyuHikazei properties above one for one.
        ''' </summary>
        Public ReadOnly Property ShoyoShikyuHikazei1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei1
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei2
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei3
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei4
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei5
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei6
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei7
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei8
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei9
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei10
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei11
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuHikazei12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuHikazei12
            End Get
        End Property

        ''' <summary>
        ''' KyuyoShikyuKazei series, twelve columns numbered 1 to 12, each reached only through its
        ''' own property.
        ''' </summary>
        Public ReadOnly Property KyuyoShikyuKazei1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei1
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei2
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei3
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei4
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei5
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei6
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei7
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei8
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei9
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei10
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei11
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuKazei12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuKazei12
            End Get
        End Property

        ''' <summary>
        ''' ShoyoShikyuKazei series, twelve columns numbered 1 to 12, matching the numbering of the
        ''' other series.
        ''' </summary>
        Public ReadOnly Property ShoyoShikyuKazei1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei1
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei2
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei3
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei4
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei5
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei6
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei7
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei8
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei9
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei10
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei11
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuKazei12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuKazei12
            End Get
        End Property

        ''' <summary>
        ''' KyuyoShikyubi series, twelve columns numbered 1 to 12, declared in the same pattern as
        ''' the ShoyoShikyubi columns that follow.
        ''' </summary>
        Public ReadOnly Property KyuyoShikyubi1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi1
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi2
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi3
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi4
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi5
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi6
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi7
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi8
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi9
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi10
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi11
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyubi12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyubi12
            End Get
        End Property

        ''' <summary>
        ''' The ShoyoShikyubi series that the row reads as Date. A value in these columns must be
        ''' DBNull or castable to Date, or the typed getters throw.
        ''' </summary>
        Public ReadOnly Property ShoyoShikyubi1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi1
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi2
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi3
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi4
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi5
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi6
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi7
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi8
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi9
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi10
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi11
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyubi12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyubi12
            End Get
        End Property

        ''' <summary>
        ''' Hidden from property grids by Browsable(False). The count equals Rows.Count and does not
        ''' include detached rows made with NewRow.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the untyped row at that position to the typed row. An index outside 0 to Count - 1
        ''' makes Rows throw IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NkyShotokuKakudaiOutputMeisaiRow
            Get
                Return CType(Me.Rows(index), C_NkyShotokuKakudaiOutputMeisaiRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed row events share the delegate declared on the DataSet. Handlers receive the table
        ''' as sender and a C_NkyShotokuKakudaiOutputMeisaiRowChangeEvent with the row and its
        ''' action.
        ''' </summary>
        Public Event C_NkyShotokuKakudaiOutputMeisaiRowChanging As C_NkyShotokuKakudaiOutputMeisaiRowChangeEventHandler

        Public Event C_NkyShotokuKakudaiOutputMeisaiRowChanged As C_NkyShotokuKakudaiOutputMeisaiRowChangeEventHandler

        Public Event C_NkyShotokuKakudaiOutputMeisaiRowDeleting As C_NkyShotokuKakudaiOutputMeisaiRowChangeEventHandler

        Public Event C_NkyShotokuKakudaiOutputMeisaiRowDeleted As C_NkyShotokuKakudaiOutputMeisaiRowChangeEventHandler

        ''' <summary>
        ''' The row must be detached and created by this table. Rows.Add throws ArgumentException
        ''' for a row that already belongs to this or another table, and fires the base RowChanging
        ''' and RowChanged events with Action Add.
        ''' </summary>
        Public Overloads Sub AddC_NkyShotokuKakudaiOutputMeisaiRow(ByVal row As C_NkyShotokuKakudaiOutputMeisaiRow)
            Me.Rows.Add(row)
        End Sub

    End Class

    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiRow
        ''' <summary>
        ''' Reads through the DataRow indexer using the column's current name. A DBNull value fails
        ''' the CType to Date with InvalidCastException, which is rethrown as StrongTypingException
        ''' with the original as InnerException and a message naming the table and column. The Date
        ''' setter cannot store DBNull, so it cannot clear the column.
        ''' </summary>
        Public Property ShoyoShikyubi9() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi9Column.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi9' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Assigning outside BeginEdit raises the table's RowChanging and RowChanged with
                ' Action Change. The column converts the Date to its DataType and throws
                ' ArgumentException if it cannot.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi9Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Untyped access to the same column that ShoyoShikyubi10 uses. The getter returns the
        ''' stored value unchanged, including DBNull.Value, and never throws for null. The setter
        ''' accepts DBNull.Value to clear the column. For example, after NShoyoShikyubi10 =
        ''' DBNull.Value, this getter returns DBNull.Value while ShoyoShikyubi10 throws
        ''' StrongTypingException.
        ''' </summary>
        Public Property NShoyoShikyubi10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi10Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                ' Any Object is accepted here, but the column converts it to its DataType. A value
                ' it cannot convert makes the assignment throw ArgumentException and leaves the
                ' row unchanged.
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi10Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Typed view of the column behind NShoyoShikyubi10. When the stored value is a date, both
        ''' getters return it, this one as Date and the other boxed as Object. Callers that may meet
        ''' DBNull should test NShoyoShikyubi10 first rather than rely on the exception.
        ''' </summary>
        Public Property ShoyoShikyubi10() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi10Column.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi10' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi10Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object accessor for column 11. It returns DBNull.Value as-is and is the way to clear the
        ''' column, since the Date property cannot assign null.
        ''' </summary>
        Public Property NShoyoShikyubi11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi11Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi11Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Throws StrongTypingException when column 11 holds DBNull. Test NShoyoShikyubi11 against
        ''' DBNull.Value before reading this getter.
        ''' </summary>
        Public Property ShoyoShikyubi11() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi11Column.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi11' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi11Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Object accessor for column 12. It reads and writes the raw stored value, so DBNull.Value
        ''' passes through in both directions without an exception.
        ''' </summary>
        Public Property NShoyoShikyubi12() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi12Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Date accessor for column 12. On DBNull the InvalidCastException is wrapped in
        ''' StrongTypingException. Writes go through the indexer and raise the base row events like
        ''' the other setters.
        ''' </summary>
        Public Property ShoyoShikyubi12() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi12Column.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShoyoShikyubi12' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShoyoShikyubi12Column.ColumnName) = value
            End Set
        End Property

    End Class

    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NkyShotokuKakudaiOutputMeisaiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' The row and action are fixed at construction and read back through the two properties.
        ''' Handlers get the same row instance as the table, not a copy.
        ''' </summary>
        Public Sub New(ByVal row As C_NkyShotokuKakudaiOutputMeisaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NkyShotokuKakudaiOutputMeisaiRow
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
