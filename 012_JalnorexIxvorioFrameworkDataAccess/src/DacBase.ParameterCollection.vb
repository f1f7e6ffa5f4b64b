Partial Public MustInherit Class DacBase

    ''' <summary>
    ''' The named parameters (@Name) of one statement. A parameter may be added with its value,
    ''' or by name first and given its value later through the indexers. A DataTable added as
    ''' a table type is a table-valued parameter: the SQL from GetInsertSqlForUserTableType and
    ''' GetUpdateSQLForUserTableType reads its rows.
    ''' </summary>
    Public Class ParameterCollection

        Private ReadOnly m_items As New List(Of SqlParameter)
        Private ReadOnly m_tableTypes As New HashSet(Of SqlParameter)

        ''' <summary>Adds a parameter whose value is set later.</summary>
        Public Function Add(ByVal name As String) As SqlParameter
            Return Add(name, Nothing)
        End Function

        ''' <summary>Adds a parameter with its value (Nothing is sent as NULL).</summary>
        Public Function Add(ByVal name As String, ByVal value As Object) As SqlParameter
            Dim param As New SqlParameter()
            param.ParameterName = name
            param.Value = value
            m_items.Add(param)
            Return param
        End Function

        ''' <summary>
        ''' Adds a DataTable; with isTableType True it is a table-valued parameter, whose rows
        ''' the generated user-table-type SQL reads under this name.
        ''' </summary>
        Public Function Add(ByVal name As String, ByVal value As DataTable, ByVal isTableType As Boolean, Optional ByVal size As Integer = 0) As SqlParameter
            Dim param As SqlParameter = Add(name, CObj(value))
            param.Size = size
            If isTableType Then
                m_tableTypes.Add(param)
            End If
            Return param
        End Function

        ''' <summary>The parameter of that name (letter case ignored, as the server does).</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As SqlParameter
            Get
                For Each param As SqlParameter In m_items
                    If String.Equals(param.ParameterName, name, StringComparison.OrdinalIgnoreCase) Then
                        Return param
                    End If
                Next
                Throw New IndexOutOfRangeException("The parameter """ & name & """ is not in the collection.")
            End Get
        End Property

        ''' <summary>The parameter at that position, in the order of Add.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As SqlParameter
            Get
                Return m_items(index)
            End Get
        End Property

        Public ReadOnly Property Items(ByVal name As String) As SqlParameter
            Get
                Return Item(name)
            End Get
        End Property

        Public ReadOnly Property Items(ByVal index As Integer) As SqlParameter
            Get
                Return m_items(index)
            End Get
        End Property

        ''' <summary>Number of parameters.</summary>
        Public ReadOnly Property Length As Integer
            Get
                Return m_items.Count
            End Get
        End Property

        ''' <summary>Whether the parameter was added as a table-valued parameter.</summary>
        Friend Function IsTableType(ByVal param As SqlParameter) As Boolean
            Return m_tableTypes.Contains(param)
        End Function

        Friend ReadOnly Property List As List(Of SqlParameter)
            Get
                Return m_items
            End Get
        End Property

    End Class

End Class
