Option Strict Off
Option Explicit On

Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESSYMAST2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Overloads Function NewESSYMAST2Row() As ESSYMAST2Row
            Return CType(Me.NewRow,ESSYMAST2Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESSYMAST2Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESSYMAST2Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ESSYMAST2RowChangedEvent) Is Nothing) Then
                RaiseEvent ESSYMAST2RowChanged(Me, New ESSYMAST2RowChangeEvent(CType(e.Row,ESSYMAST2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ESSYMAST2RowChangingEvent) Is Nothing) Then
                RaiseEvent ESSYMAST2RowChanging(Me, New ESSYMAST2RowChangeEvent(CType(e.Row,ESSYMAST2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ESSYMAST2RowDeletedEvent) Is Nothing) Then
                RaiseEvent ESSYMAST2RowDeleted(Me, New ESSYMAST2RowChangeEvent(CType(e.Row,ESSYMAST2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ESSYMAST2RowDeletingEvent) Is Nothing) Then
                RaiseEvent ESSYMAST2RowDeleting(Me, New ESSYMAST2RowChangeEvent(CType(e.Row,ESSYMAST2Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveESSYMAST2Row(ByVal row As ESSYMAST2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class ESSYMAST2Row
        Inherits Global.System.Data.DataRow
        
        Private tableESSYMAST2 As ESSYMAST2DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESSYMAST2 = CType(Me.Table,ESSYMAST2DataTable)
        End Sub
        
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableESSYMAST2.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESSYMAST2.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableESSYMAST2.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableESSYMAST2.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableESSYMAST2.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSCODE() As Object
            Get
                Return Me(Me.tableESSYMAST2.SCODEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SCODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SCODE() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SCODEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SCODEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSNO() As Object
            Get
                Return Me(Me.tableESSYMAST2.SNOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SNOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SNO() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SNOColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SNOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSNAME() As Object
            Get
                Return Me(Me.tableESSYMAST2.SNAMEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SNAMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SNAME() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SNAMEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SNAMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NFURIGANE() As Object
            Get
                Return Me(Me.tableESSYMAST2.FURIGANEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.FURIGANEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FURIGANE() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.FURIGANEColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.FURIGANEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_SYUTOKU() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_SYUTOKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_SYUTOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_SYUTOKU() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_SYUTOKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_SYUTOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_CNV_FST_F() As Object
            Get
                Return Me(Me.tableESSYMAST2.YUKYU_CNV_FST_FColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_CNV_FST_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YUKYU_CNV_FST_F() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_CNV_FST_FColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YUKYU_CNV_FST_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NDAMY1() As Object
            Get
                Return Me(Me.tableESSYMAST2.DAMY1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DAMY1() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.DAMY1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.DAMY1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKAIGO_JIKKO_F() As Object
            Get
                Return Me(Me.tableESSYMAST2.KAIGO_JIKKO_FColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.KAIGO_JIKKO_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KAIGO_JIKKO_F() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.KAIGO_JIKKO_FColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.KAIGO_JIKKO_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSYAHO_JIKKO_F() As Object
            Get
                Return Me(Me.tableESSYMAST2.SYAHO_JIKKO_FColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SYAHO_JIKKO_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SYAHO_JIKKO_F() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SYAHO_JIKKO_FColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SYAHO_JIKKO_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSYAHO_KENKOKU() As Object
            Get
                Return Me(Me.tableESSYMAST2.SYAHO_KENKOKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SYAHO_KENKOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SYAHO_KENKOKU() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SYAHO_KENKOKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SYAHO_KENKOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSYAHO_KOUSEIKU() As Object
            Get
                Return Me(Me.tableESSYMAST2.SYAHO_KOUSEIKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SYAHO_KOUSEIKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SYAHO_KOUSEIKU() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SYAHO_KOUSEIKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SYAHO_KOUSEIKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSYOKUI() As Object
            Get
                Return Me(Me.tableESSYMAST2.SYOKUIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SYOKUIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SYOKUI() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SYOKUIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SYOKUIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NADRESS1() As Object
            Get
                Return Me(Me.tableESSYMAST2.ADRESS1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.ADRESS1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ADRESS1() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.ADRESS1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.ADRESS1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NADRESS2() As Object
            Get
                Return Me(Me.tableESSYMAST2.ADRESS2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.ADRESS2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ADRESS2() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.ADRESS2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.ADRESS2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEL1() As Object
            Get
                Return Me(Me.tableESSYMAST2.TEL1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.TEL1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEL1() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TEL1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.TEL1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEL2() As Object
            Get
                Return Me(Me.tableESSYMAST2.TEL2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.TEL2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEL2() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TEL2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.TEL2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEL3() As Object
            Get
                Return Me(Me.tableESSYMAST2.TEL3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.TEL3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEL3() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TEL3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.TEL3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NYOKINKUBUN() As Object
            Get
                Return Me(Me.tableESSYMAST2.YOKINKUBUNColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.YOKINKUBUNColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YOKINKUBUN() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.YOKINKUBUNColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.YOKINKUBUNColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSEIKU() As Object
            Get
                Return Me(Me.tableESSYMAST2.SEIKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.SEIKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SEIKU() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.SEIKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.SEIKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NBURTH() As Object
            Get
                Return Me(Me.tableESSYMAST2.BURTHColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BURTH() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.BURTHColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NBURTHYEAR() As Object
            Get
                Return Me(Me.tableESSYMAST2.BURTHYEARColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHYEARColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BURTHYEAR() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.BURTHYEARColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHYEARColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NBURTHMONTH() As Object
            Get
                Return Me(Me.tableESSYMAST2.BURTHMONTHColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHMONTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BURTHMONTH() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.BURTHMONTHColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHMONTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NBURTHDAY() As Object
            Get
                Return Me(Me.tableESSYMAST2.BURTHDAYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHDAYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BURTHDAY() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.BURTHDAYColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.BURTHDAYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NNYUSYA() As Object
            Get
                Return Me(Me.tableESSYMAST2.NYUSYAColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NYUSYAColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUSYA() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NYUSYAColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NYUSYAColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NNYUSYAYEAR() As Object
            Get
                Return Me(Me.tableESSYMAST2.NYUSYAYEARColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NYUSYAYEARColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUSYAYEAR() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NYUSYAYEARColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NYUSYAYEARColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NNYUSYAMONTH() As Object
            Get
                Return Me(Me.tableESSYMAST2.NYUSYAMONTHColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESSYMAST2.NYUSYAMONTHColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUSYAMONTH() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.NYUSYAMONTHColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESSYMAST2.NYUSYAMONTHColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
