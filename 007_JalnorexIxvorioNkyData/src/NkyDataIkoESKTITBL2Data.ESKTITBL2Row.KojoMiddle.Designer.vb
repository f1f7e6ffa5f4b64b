Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKTITBL2Row
        Inherits Global.System.Data.DataRow
        
        Public Property NKOJO_MIDASHI5() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN5() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO5() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU5() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU5() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI6() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN6() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO6() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU6() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU6() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI7() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI7() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN7() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN7() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO7() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO7() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU7() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU7() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI8() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI8() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN8() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN8() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO8() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO8() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU8() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU8() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI9() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI9() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN9() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN9() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO9() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO9() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU9() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU9() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI10() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI10() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN10() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN10() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO10() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO10() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU10() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU10() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI11() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI11() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN11() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN11() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO11() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO11() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU11() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU11() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI12() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI12() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN12() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN12Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
