Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits System.Data.DataSet

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ESKYUYO2Row
        Inherits System.Data.DataRow

        Public Property NTEATEKIN8() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN8Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN8Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN8() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN8Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN8Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN9() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN9Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN9Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN9() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN9Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN9Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN10() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN10Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN10Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN10() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN10Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN10Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN11() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN11Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN11Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN11() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN11Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN11Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN12() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN12Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN12() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN12Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN12Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN13() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN13Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN13Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN13Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN13Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN14() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN14Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN14Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN14Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN14Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN15() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN15Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN15Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN15Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN16() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN16Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN16Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN16Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN17() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN17Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN17Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN17Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN18() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN18Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN18Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN18() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN18Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN18Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN19() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN19Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN19Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN19() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN19Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN19Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATEKIN20() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN20Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.TEATEKIN20Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATEKIN20() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKIN20Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.TEATEKIN20Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN1() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN1Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN2() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN2Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN3() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN3Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN4() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN4() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN4Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN4Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN5() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN5Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN5() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN5Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN5Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN6() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN6Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN6() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN6Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN6Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN7() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN7Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN7Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN7() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN7Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN7Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN8() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN8Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN8Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN8() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN8Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN8Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN9() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN9Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN9Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN9() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN9Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN9Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN10() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN10Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN10Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN10() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN10Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN10Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN11() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN11Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN11Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN11() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN11Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN11Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN12() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN12Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN12() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN12Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN12Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN13() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN13Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN13Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN13Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN13Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN14() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN14Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN14Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN14Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN14Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN15() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN15Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN15Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN15Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN16() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN16Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN16Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN16Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN17() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN17Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJOKIN17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKIN17Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKYUYO2.KOJOKIN17Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJOKIN18() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKIN18Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKYUYO2.KOJOKIN18Column.ColumnName) = value
            End Set
        End Property
    End Class

End Class
