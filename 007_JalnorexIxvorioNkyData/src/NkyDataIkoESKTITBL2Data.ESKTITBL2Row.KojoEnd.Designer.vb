Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet

    Partial Public Class ESKTITBL2Row
        Inherits Global.System.Data.DataRow

        Public Property KOJO_KOHEN12() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN12Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO12() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO12Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO12() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO12Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU12() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU12Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU12() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU12Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI13() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI13Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI13Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI13Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN13() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN13Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN13Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN13Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO13() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO13Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO13Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO13Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU13() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU13Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU13Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU13() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU13Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI14() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI14Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI14Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI14Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN14() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN14Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN14Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN14Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO14() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO14Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO14Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO14Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU14() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU14Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU14Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU14Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI15() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI15Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI15Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN15() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN15Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN15Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO15() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO15Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO15Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU15() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU15Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU15Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI16() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI16Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI16Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN16() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN16Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN16Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO16() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO16Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO16Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU16() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU16Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU16Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI17() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI17Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI17Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN17() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN17Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN17Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO17() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO17Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO17Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU17() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU17Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU17Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI18() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI18Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI18Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI18() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI18Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI18Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN18() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN18Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN18Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN18() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN18Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN18Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO18() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO18Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO18Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO18() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO18Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO18Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU18() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU18Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU18Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU18() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU18Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU18Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI19() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI19Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI19Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI19() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI19Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI19Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN19() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN19Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN19Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN19() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN19Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN19Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO19() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO19Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO19Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO19() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO19Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO19Column.ColumnName) = value
            End Set
        End Property

    End Class

End Class
