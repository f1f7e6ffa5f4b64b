Option Strict Off
Option Explicit On

Partial Public Class NkyDataIkoESKYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Public Property KOYOKU() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.KOYOKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.KOYOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NZYUMINZEI() As Object
            Get
                Return Me(Me.tableESKYMAST2.ZYUMINZEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.ZYUMINZEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZYUMINZEI() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.ZYUMINZEIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.ZYUMINZEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NROKUSA() As Object
            Get
                Return Me(Me.tableESKYMAST2.ROKUSAColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.ROKUSAColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ROKUSA() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.ROKUSAColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.ROKUSAColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NOTURAN() As Object
            Get
                Return Me(Me.tableESKYMAST2.OTURANColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.OTURANColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property OTURAN() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.OTURANColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.OTURANColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NIRAICODE() As Object
            Get
                Return Me(Me.tableESKYMAST2.IRAICODEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.IRAICODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property IRAICODE() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.IRAICODEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.IRAICODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NFURIKOMICODE() As Object
            Get
                Return Me(Me.tableESKYMAST2.FURIKOMICODEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.FURIKOMICODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FURIKOMICODE() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.FURIKOMICODEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.FURIKOMICODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN1() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN2() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN3() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN4() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN4() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN5() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN6() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN7() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN7() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN8() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN8() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN9() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN9() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN10() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN10() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN11() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN11() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN12() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN12() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN13() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN13Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN13() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN13Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN14() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN14Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN14Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN14() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN14Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN15() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN15Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN15Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN15() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN15Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN16() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN16Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN16Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN16() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN16Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN17() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN17Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN17Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN17() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN17Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN18() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN18Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN18Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN18() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN18Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN18Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN19() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN19Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN19Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN19() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN19Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN19Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN20() As Object
            Get
                Return Me(Me.tableESKYMAST2.TEATEKIN20Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN20() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.TEATEKIN20Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.TEATEKIN20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOKIN1() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOKIN1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOKIN2() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOKIN2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOKIN3() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOKIN3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOKIN4() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOKIN4() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOKIN5() As Object
            Get
                Return Me(Me.tableESKYMAST2.KOJOKIN5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOKIN5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYMAST2.KOJOKIN5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYMAST2.KOJOKIN5Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
