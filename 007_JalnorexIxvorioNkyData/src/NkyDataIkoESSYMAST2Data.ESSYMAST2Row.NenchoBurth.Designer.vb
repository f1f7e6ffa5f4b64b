Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Library
Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESSYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Public Property NNENCHO_ZOKUGARA2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUGARA2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUGARA3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUGARA3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUGARA4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUGARA4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUGARA5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUGARA5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUGARA6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUGARA6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUGARA6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUNAME1() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUNAME1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUNAME2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUNAME2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUNAME3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUNAME3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUNAME4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUNAME4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUNAME5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUNAME5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_ZOKUNAME6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_ZOKUNAME6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_ZOKUNAME6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NDUMMY7() As Object
            Get
                Return Me(Me.tableESSYMAST2.DUMMY7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.DUMMY7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DUMMY7() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.DUMMY7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.DUMMY7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTH1() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTH1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTH1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTH1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTH2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTH2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTH2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTH2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTH3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTH3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTH3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTH3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTH4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTH4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTH4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTH4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTH5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTH5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTH5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTH5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTH6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTH6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTH6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTH6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTH6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHYEAR1() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHYEAR1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHYEAR2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHYEAR2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHYEAR3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHYEAR3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHYEAR4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHYEAR4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHYEAR5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHYEAR5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHYEAR6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHYEAR6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHYEAR6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHMONTH1() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHMONTH1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHMONTH2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHMONTH2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHMONTH3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHMONTH3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHMONTH4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHMONTH4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHMONTH5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH5Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
