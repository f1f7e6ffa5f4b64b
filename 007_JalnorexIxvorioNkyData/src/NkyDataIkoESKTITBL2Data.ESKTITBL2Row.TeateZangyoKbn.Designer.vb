Imports System
Imports System.Data

Imports Jalnorex.Ixvorio.Framework.Library


Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits DataSet
    
    Partial Public Class ESKTITBL2Row
        Inherits DataRow
        
        Public Property NKOJO_KAKU19() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU19Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU19Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU19() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU19Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU19Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_MIDASHI20() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_MIDASHI20Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_MIDASHI20() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI20Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_MIDASHI20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KOHEN20() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KOHEN20Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KOHEN20() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN20Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KOHEN20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_HUGO20() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_HUGO20Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_HUGO20() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO20Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_HUGO20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJO_KAKU20() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOJO_KAKU20Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJO_KAKU20() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU20Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOJO_KAKU20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NDAMY1() As Object
            Get
                Return Me(Me.tableESKTITBL2.DAMY1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.DAMY1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DAMY1() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.DAMY1Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.DAMY1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN1() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN1() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN2() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN2() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN3() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN3() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN4() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN4() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN5() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN5() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN6() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN6() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN7() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN7() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN8() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN8() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN9() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN9() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN10() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN10() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN11() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN11() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN12() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN12() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN13() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN13() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN14() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN14() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN15() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN15() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN16() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN16() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATE_ZANGYOKBN17() As Object
            Get
                Return Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATE_ZANGYOKBN17() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOYOKBN1() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOKBN1() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN1Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOYOKBN2() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOKBN2() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN2Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOYOKBN3() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOKBN3() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN3Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOYOKBN4() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOKBN4() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN4Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOYOKBN5() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOKBN5() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN5Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOYOKBN6() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOKBN6() As String
            Get
                Try 
                    Return CType(NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN6Column.ColumnName)),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN6Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
