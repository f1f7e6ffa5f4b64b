Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESSYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Public Property NENCHO_SYOGAI4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_SYOGAI4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_SYOGAI5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_SYOGAI5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_SYOGAI5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_SYOGAI5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_SYOGAI6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_SYOGAI6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_SYOGAI6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_SYOGAI6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_SYOGAI6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_TENKIYO1() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_TENKIYO1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_TENKIYO1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_TENKIYO1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_TENKIYO2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_TENKIYO2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_TENKIYO2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_TENKIYO2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_TENKIYO3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_TENKIYO3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_TENKIYO3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_TENKIYO3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_TENKIYO4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_TENKIYO4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_TENKIYO4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_TENKIYO4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_TENKIYO5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_TENKIYO5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_TENKIYO5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_TENKIYO5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_TENKIYO6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_TENKIYO6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_TENKIYO6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_TENKIYO6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_TENKIYO6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BIKOU1() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BIKOU1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BIKOU1() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BIKOU1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BIKOU2() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BIKOU2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BIKOU2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BIKOU2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BIKOU3() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BIKOU3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BIKOU3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BIKOU3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BIKOU4() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BIKOU4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BIKOU4() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BIKOU4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BIKOU5() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BIKOU5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BIKOU5() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BIKOU5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NNENCHO_BIKOU6() As Object
            Get
                Return Me(Me.tableESSYMAST2.NENCHO_BIKOU6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NENCHO_BIKOU6() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.NENCHO_BIKOU6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NENCHO_BIKOU6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_NAME() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_NAMEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_NAMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_NAME() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_NAMEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_NAMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_ZOKUGARA() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUGARAColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUGARAColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_ZOKUGARA() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUGARAColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUGARAColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_ZOKUNAME() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUNAMEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUNAMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_ZOKUNAME() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUNAMEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_ZOKUNAMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_BURTH() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_BURTH() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_BURTHYEAR() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHYEARColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHYEARColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_BURTHYEAR() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHYEARColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHYEARColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_BURTHMONTH() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHMONTHColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHMONTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_BURTHMONTH() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHMONTHColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHMONTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_BURTHDAY() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHDAYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHDAYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_BURTHDAY() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHDAYColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_BURTHDAYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHAIGU_NENCHO_NENREI() As Object
            Get
                Return Me(Me.tableESSYMAST2.HAIGU_NENCHO_NENREIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_NENREIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HAIGU_NENCHO_NENREI() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.HAIGU_NENCHO_NENREIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.HAIGU_NENCHO_NENREIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_KOSINYM() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_KOSINYMColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_KOSINYMColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_KOSINYM() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_KOSINYMColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_KOSINYMColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_GENDO() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_GENDOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_GENDOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_GENDO() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_GENDOColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_GENDOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_KOSINMM() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_KOSINMMColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_KOSINMMColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_KOSINMM() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_KOSINMMColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_KOSINMMColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_MINUSKU() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_MINUSKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_MINUSKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_MINUSKU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_MINUSKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_MINUSKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_FUYOKU() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_FUYOKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_FUYOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_FUYOKU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_FUYOKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_FUYOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_KASAN() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_KASANColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_KASANColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
