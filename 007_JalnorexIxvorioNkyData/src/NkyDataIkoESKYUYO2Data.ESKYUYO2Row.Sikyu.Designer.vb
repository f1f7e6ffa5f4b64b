Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library


Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits DataSet
    
    Partial Public Class ESKYUYO2DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ESKYUYO2RowChangingEvent) Is Nothing) Then
                RaiseEvent ESKYUYO2RowChanging(Me, New ESKYUYO2RowChangeEvent(CType(e.Row,ESKYUYO2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ESKYUYO2RowDeletedEvent) Is Nothing) Then
                RaiseEvent ESKYUYO2RowDeleted(Me, New ESKYUYO2RowChangeEvent(CType(e.Row,ESKYUYO2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ESKYUYO2RowDeletingEvent) Is Nothing) Then
                RaiseEvent ESKYUYO2RowDeleting(Me, New ESKYUYO2RowChangeEvent(CType(e.Row,ESKYUYO2Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveESKYUYO2Row(ByVal row As ESKYUYO2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class ESKYUYO2Row
        Inherits DataRow
        
        Private tableESKYUYO2 As ESKYUYO2DataTable
        
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableESKYUYO2 = CType(Me.Table,ESKYUYO2DataTable)
        End Sub
        
'JimushoID Property
            
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableESKYUYO2.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return NullReplace.NStr(Me(Me.tableESKYUYO2.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKYUYO2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
'NaibuID Property
            
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableESKYUYO2.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableESKYUYO2.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKYUYO2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
'Tsuki Property
            
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableESKYUYO2.TsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Tsuki() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableESKYUYO2.TsukiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKYUYO2.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
'Kai Property
            
        Public Property NKai() As Object
            Get
                Return Me(Me.tableESKYUYO2.KaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Kai() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableESKYUYO2.KaiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESKYUYO2.KaiColumn.ColumnName) = value
            End Set
        End Property
        
'SCODE Property
            
        Public Property NSCODE() As Object
            Get
                Return Me(Me.tableESKYUYO2.SCODEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SCODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SCODE() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.SCODEColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SCODEColumn.ColumnName) = value
            End Set
        End Property
        
'SNO Property
            
        Public Property NSNO() As Object
            Get
                Return Me(Me.tableESKYUYO2.SNOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SNOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SNO() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.SNOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SNOColumn.ColumnName) = value
            End Set
        End Property
        
'SIKYU Property
            
        Public Property NSIKYU() As Object
            Get
                Return Me(Me.tableESKYUYO2.SIKYUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SIKYUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SIKYU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.SIKYUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SIKYUColumn.ColumnName) = value
            End Set
        End Property
        
'KIHONKYU Property
            
        Public Property NKIHONKYU() As Object
            Get
                Return Me(Me.tableESKYUYO2.KIHONKYUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KIHONKYUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KIHONKYU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KIHONKYUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KIHONKYUColumn.ColumnName) = value
            End Set
        End Property
        
'YUKYU Property
            
        Public Property NYUKYU() As Object
            Get
                Return Me(Me.tableESKYUYO2.YUKYUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.YUKYUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYUColumn.ColumnName) = value
            End Set
        End Property
        
'YUKYUSYOU Property
            
        Public Property NYUKYUSYOU() As Object
            Get
                Return Me(Me.tableESKYUYO2.YUKYUSYOUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYUSYOUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYUSYOU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.YUKYUSYOUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYUSYOUColumn.ColumnName) = value
            End Set
        End Property
        
'YUKYU_KOSIN_F Property
            
        Public Property NYUKYU_KOSIN_F() As Object
            Get
                Return Me(Me.tableESKYUYO2.YUKYU_KOSIN_FColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYU_KOSIN_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_KOSIN_F() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.YUKYU_KOSIN_FColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYU_KOSIN_FColumn.ColumnName) = value
            End Set
        End Property
        
'KOYOKU Property
            
        Public Property NKOYOKU() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOYOKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOYOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOKU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOYOKUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOYOKUColumn.ColumnName) = value
            End Set
        End Property
        
'TUKINKU Property
            
        Public Property NTUKINKU() As Object
            Get
                Return Me(Me.tableESKYUYO2.TUKINKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TUKINKU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TUKINKUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKUColumn.ColumnName) = value
            End Set
        End Property
        
'TEIKI_BETUKIN Property
            
        Public Property NTEIKI_BETUKIN() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEIKI_BETUKINColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEIKI_BETUKINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TEIKI_BETUKIN() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEIKI_BETUKINColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEIKI_BETUKINColumn.ColumnName) = value
            End Set
        End Property
        
'ZANGYOTE Property
            
        Public Property NZANGYOTE() As Object
            Get
                Return Me(Me.tableESKYUYO2.ZANGYOTEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.ZANGYOTEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZANGYOTE() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.ZANGYOTEColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.ZANGYOTEColumn.ColumnName) = value
            End Set
        End Property
        
'FUSYURO Property
            
        Public Property NFUSYURO() As Object
            Get
                Return Me(Me.tableESKYUYO2.FUSYUROColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.FUSYUROColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FUSYURO() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.FUSYUROColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.FUSYUROColumn.ColumnName) = value
            End Set
        End Property
        
'SOSIKYU Property
            
        Public Property NSOSIKYU() As Object
            Get
                Return Me(Me.tableESKYUYO2.SOSIKYUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SOSIKYUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SOSIKYU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.SOSIKYUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SOSIKYUColumn.ColumnName) = value
            End Set
        End Property
        
'KAZEISOGAK Property
            
        Public Property NKAZEISOGAK() As Object
            Get
                Return Me(Me.tableESKYUYO2.KAZEISOGAKColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KAZEISOGAKColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KAZEISOGAK() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KAZEISOGAKColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KAZEISOGAKColumn.ColumnName) = value
            End Set
        End Property
        
'YUKYUZAN Property
            
        Public Property NYUKYUZAN() As Object
            Get
                Return Me(Me.tableESKYUYO2.YUKYUZANColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYUZANColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYUZAN() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.YUKYUZANColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYUZANColumn.ColumnName) = value
            End Set
        End Property
        
'KENHO Property
            
        Public Property NKENHO() As Object
            Get
                Return Me(Me.tableESKYUYO2.KENHOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KENHOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KENHO() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KENHOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KENHOColumn.ColumnName) = value
            End Set
        End Property
        
'KOUSEI Property
            
        Public Property NKOUSEI() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOUSEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOUSEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KOUSEI() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOUSEIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOUSEIColumn.ColumnName) = value
            End Set
        End Property
        
'KOUNEN Property
            
        Public Property NKOUNEN() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOUNENColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOUNENColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KOUNEN() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOUNENColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOUNENColumn.ColumnName) = value
            End Set
        End Property
        
'KOYOH Property
            
        Public Property NKOYOH() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOYOHColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOYOHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOH() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOYOHColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOYOHColumn.ColumnName) = value
            End Set
        End Property
        
'DAMY3 Property
            
        Public Property NDAMY3() As Object
            Get
                Return Me(Me.tableESKYUYO2.DAMY3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.DAMY3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DAMY3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.DAMY3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.DAMY3Column.ColumnName) = value
            End Set
        End Property
        
'SYOTOKUZEI Property
            
        Public Property NSYOTOKUZEI() As Object
            Get
                Return Me(Me.tableESKYUYO2.SYOTOKUZEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SYOTOKUZEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SYOTOKUZEI() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.SYOTOKUZEIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SYOTOKUZEIColumn.ColumnName) = value
            End Set
        End Property
        
'ZYUMINZEI Property
            
        Public Property NZYUMINZEI() As Object
            Get
                Return Me(Me.tableESKYUYO2.ZYUMINZEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.ZYUMINZEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZYUMINZEI() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.ZYUMINZEIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.ZYUMINZEIColumn.ColumnName) = value
            End Set
        End Property
        
'TEIKI_KIN Property
            
        Public Property NTEIKI_KIN() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEIKI_KINColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEIKI_KINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TEIKI_KIN() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TEIKI_KINColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEIKI_KINColumn.ColumnName) = value
            End Set
        End Property
        
'KOZYOKEI Property
            
        Public Property NKOZYOKEI() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOZYOKEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOZYOKEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KOZYOKEI() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.KOZYOKEIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOZYOKEIColumn.ColumnName) = value
            End Set
        End Property
        
'TYOSEIGAKU Property
            
        Public Property NTYOSEIGAKU() As Object
            Get
                Return Me(Me.tableESKYUYO2.TYOSEIGAKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TYOSEIGAKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TYOSEIGAKU() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.TYOSEIGAKUColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TYOSEIGAKUColumn.ColumnName) = value
            End Set
        End Property
        
'SASIHIKI Property
            
        Public Property NSASIHIKI() As Object
            Get
                Return Me(Me.tableESKYUYO2.SASIHIKIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SASIHIKIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SASIHIKI() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKYUYO2.SASIHIKIColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SASIHIKIColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
