Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet

    Partial Public Class ESKTITBL2Row
        Inherits Global.System.Data.DataRow

        Public Property TEATE_HUGO14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_HUGO14Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KAKU14() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU14Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_KAKU14Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KAKU14() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_KAKU14Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_MIDASHI15() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_MIDASHI15Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_MIDASHI15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_MIDASHI15Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KOHEN15() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_KOHEN15Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KOHEN15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_KOHEN15Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_HUGO15() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_HUGO15Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_HUGO15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_HUGO15Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KAKU15() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU15Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_KAKU15Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KAKU15() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_KAKU15Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_MIDASHI16() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_MIDASHI16Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_MIDASHI16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_MIDASHI16Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KOHEN16() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_KOHEN16Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KOHEN16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_KOHEN16Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_HUGO16() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_HUGO16Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_HUGO16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_HUGO16Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KAKU16() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU16Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_KAKU16Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KAKU16() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_KAKU16Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_MIDASHI17() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_MIDASHI17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_MIDASHI17Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_MIDASHI17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_MIDASHI17Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KOHEN17() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KOHEN17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_KOHEN17Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KOHEN17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_KOHEN17Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_HUGO17() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_HUGO17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_HUGO17Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_HUGO17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_HUGO17Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KAKU17() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_KAKU17Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.TEATE_KAKU17Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KAKU17() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.TEATE_KAKU17Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI1() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN1() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO1() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU1() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU1() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI2() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN2() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO2() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU2() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI3() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN3() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO3() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU3() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_MIDASHI4() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_MIDASHI4() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_MIDASHI4Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOHEN4() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KOHEN4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOHEN4() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KOHEN4Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_HUGO4() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_HUGO4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_HUGO4() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_HUGO4Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KAKU4() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESKTITBL2.KOJO_KAKU4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KAKU4() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESKTITBL2.KOJO_KAKU4Column.ColumnName) = value
            End Set
        End Property

    End Class

End Class
