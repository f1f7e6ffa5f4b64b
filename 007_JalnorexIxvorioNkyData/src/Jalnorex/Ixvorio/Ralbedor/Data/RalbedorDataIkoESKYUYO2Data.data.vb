' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Namespace Global.Jalnorex.Ixvorio.Ralbedor.Data

    Partial Public Class RalbedorDataIkoESKYUYO2Data
        ''' <summary>
        ''' Cached reference to the one table this DataSet creates. The ESKYUYO2 property hands it
        ''' out, and InitVars re-reads it from Tables so that a cloned DataSet points at its own
        ''' table.
        ''' </summary>
        Private tableESKYUYO2 As ESKYUYO2DataTable

        Public Sub New()
            MyBase.New()
            ' BeginInit and EndInit wrap InitClass, so the DataSet builds its table inside a
            ' single initialization block rather than as separate edits made after construction.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ESKYUYO2() As ESKYUYO2DataTable
            Get
                Return Me.tableESKYUYO2
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataSet
            ' The base Clone copies the schema, without rows, into a new instance and replaces
            ' that instance's tables. The clone's cached field must therefore be rebound by
            ' InitVars before the clone is returned.
            Dim cln As RalbedorDataIkoESKYUYO2Data = CType(MyBase.Clone(), RalbedorDataIkoESKYUYO2Data)
            cln.InitVars()
            Return cln
        End Function

        Friend Sub InitVars()
            ' The lookup uses the name "ESKYUYO2", which the table constructor sets. If no table
            ' has that name, the field becomes Nothing and the table-level InitVars is skipped.
            Me.tableESKYUYO2 = CType(MyBase.Tables("ESKYUYO2"), ESKYUYO2DataTable)
            If Me.tableESKYUYO2 IsNot Nothing Then
                Me.tableESKYUYO2.InitVars()
            End If
        End Sub

        Private Sub InitClass()
            Me.DataSetName = "RalbedorDataIkoESKYUYO2Data"
            ' The table is created before it is added, so the field and Tables("ESKYUYO2") refer
            ' to the same instance from construction on.
            Me.tableESKYUYO2 = New ESKYUYO2DataTable()
            MyBase.Tables.Add(Me.tableESKYUYO2)
        End Sub

        Partial Public Class ESKYUYO2DataTable
            Inherits Global.System.Data.TypedTableBase(Of ESKYUYO2Row)

            Public Sub New()
                MyBase.New()
                ' TableName is set before InitClass so that the DataSet's InitVars can find this
                ' table by the same string after a clone.
                Me.TableName = "ESKYUYO2"
                Me.BeginInit()
                Me.InitClass()
                Me.EndInit()
            End Sub

            <Global.System.ComponentModel.Browsable(False)>
            Public ReadOnly Property Count() As Integer
                Get
                    ' Reads Rows.Count directly. The Browsable(False) attribute keeps this
                    ' property out of designer property grids.
                    Return Me.Rows.Count
                End Get
            End Property

            Default Public ReadOnly Property Item(ByVal index As Integer) As ESKYUYO2Row
                Get
                    ' The cast holds because rows of this table are built by NewRowFromBuilder. An
                    ' index outside 0 to Count-1 throws from Rows.
                    Return CType(Me.Rows(index), ESKYUYO2Row)
                End Get
            End Property

            Public Event ESKYUYO2RowChanging As ESKYUYO2RowChangeEventHandler

            Public Event ESKYUYO2RowChanged As ESKYUYO2RowChangeEventHandler

            Public Event ESKYUYO2RowDeleting As ESKYUYO2RowChangeEventHandler

            Public Event ESKYUYO2RowDeleted As ESKYUYO2RowChangeEventHandler

            Public Overloads Sub AddESKYUYO2Row(ByVal row As ESKYUYO2Row)
                Me.Rows.Add(row)
            End Sub

            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As ESKYUYO2DataTable = CType(MyBase.Clone(), ESKYUYO2DataTable)
                ' Rebinds cached members against the copy made by the base Clone, as the
                ' DataSet-level Clone also does.
                cln.InitVars()
                Return cln
            End Function

            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                ' The base class calls this when it needs an empty table of the same type, for
                ' example during Clone, so copies stay ESKYUYO2DataTable.
                Return New ESKYUYO2DataTable()
            End Function

            Friend Sub InitVars()
            End Sub

            Private Sub InitClass()
            End Sub

            Public Function NewESKYUYO2Row() As ESKYUYO2Row
                ' NewRow goes through NewRowFromBuilder, so the result is a detached ESKYUYO2Row.
                ' It appears in Rows only after AddESKYUYO2Row.
                Return CType(Me.NewRow(), ESKYUYO2Row)
            End Function

            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New ESKYUYO2Row(builder)
            End Function

            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(ESKYUYO2Row)
            End Function

            Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                ' The base call raises the untyped DataTable event first. The typed event then
                ' wraps the same row and action.
                RaiseEvent ESKYUYO2RowChanged(Me, New ESKYUYO2RowChangeEvent(CType(e.Row, ESKYUYO2Row), e.Action))
            End Sub

            Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                RaiseEvent ESKYUYO2RowChanging(Me, New ESKYUYO2RowChangeEvent(CType(e.Row, ESKYUYO2Row), e.Action))
            End Sub

            Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent ESKYUYO2RowDeleted(Me, New ESKYUYO2RowChangeEvent(CType(e.Row, ESKYUYO2Row), e.Action))
            End Sub

            Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent ESKYUYO2RowDeleting(Me, New ESKYUYO2RowChangeEvent(CType(e.Row, ESKYUYO2Row), e.Action))
            End Sub

            Public Sub RemoveESKYUYO2Row(ByVal row As ESKYUYO2Row)
                Me.Rows.Remove(row)
            End Sub

        End Class

        Partial Public Class ESKYUYO2Row
            Inherits Global.System.Data.DataRow

            Private tableESKYUYO2 As ESKYUYO2DataTable

            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                ' The row caches its owning table, already cast to the typed class, once at
                ' construction.
                Me.tableESKYUYO2 = CType(Me.Table, ESKYUYO2DataTable)
            End Sub

        End Class

        Partial Public Class ESKYUYO2RowChangeEvent
            Public Sub New(ByVal row As ESKYUYO2Row, ByVal action As Global.System.Data.DataRowAction)
                MyBase.New()
                ' Stores the row and action as given, so handlers of the typed events read them
                ' back unchanged.
                Me.eventRow = row
                Me.eventAction = action
            End Sub

        End Class

    End Class

End Namespace
