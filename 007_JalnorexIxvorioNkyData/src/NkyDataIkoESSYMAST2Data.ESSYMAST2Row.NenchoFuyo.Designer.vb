Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESSYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Public Property NENCHO_BURTHMONTH5 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHMONTH6 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHMONTH6 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHMONTH6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHDAY1 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHDAY1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHDAY1 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHDAY1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHDAY2 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHDAY2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHDAY2 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHDAY2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHDAY3 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHDAY3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHDAY3 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHDAY3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHDAY4 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHDAY4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHDAY4 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHDAY4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHDAY5 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHDAY5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHDAY5 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHDAY5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BURTHDAY6 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BURTHDAY6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BURTHDAY6 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BURTHDAY6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BURTHDAY6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NENREI1 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NENREI1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NENREI1 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NENREI1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NENREI2 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NENREI2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NENREI2 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NENREI2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NENREI3 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NENREI3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NENREI3 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NENREI3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NENREI4 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NENREI4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NENREI4 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NENREI4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NENREI5 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NENREI5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NENREI5 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NENREI5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_NENREI6 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_NENREI6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_NENREI6 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_NENREI6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_NENREI6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_FUYO1 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_FUYO1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_FUYO1 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_FUYO1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_FUYO2 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_FUYO2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_FUYO2 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_FUYO2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_FUYO3 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_FUYO3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_FUYO3 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_FUYO3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_FUYO4 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_FUYO4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_FUYO4 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_FUYO4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_FUYO5 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_FUYO5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_FUYO5 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_FUYO5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_FUYO6 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_FUYO6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_FUYO6 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_FUYO6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_FUYO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_DOKYO1 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_DOKYO1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_DOKYO1 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_DOKYO1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_DOKYO2 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_DOKYO2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_DOKYO2 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_DOKYO2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_DOKYO3 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_DOKYO3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_DOKYO3 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_DOKYO3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_DOKYO4 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_DOKYO4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_DOKYO4 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_DOKYO4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_DOKYO5 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_DOKYO5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_DOKYO5 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_DOKYO5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_DOKYO6 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_DOKYO6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_DOKYO6 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_DOKYO6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_DOKYO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_SYOGAI1 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_SYOGAI1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_SYOGAI1 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_SYOGAI1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_SYOGAI2 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_SYOGAI2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_SYOGAI2 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_SYOGAI2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_SYOGAI3 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_SYOGAI3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_SYOGAI3 As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_SYOGAI3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_SYOGAI4 As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_SYOGAI4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI4Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
