Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKTITBL2Row
        Inherits Global.System.Data.DataRow
        
        '項目 : KOYOKBN7
        Public Property NKOYOKBN7() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN7Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN7
        '</summary>
        Public Property KOYOKBN7() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN7Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN8
        Public Property NKOYOKBN8() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN8Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN8Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN8
        '</summary>
        Public Property KOYOKBN8() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN8Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN9
        Public Property NKOYOKBN9() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN9Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN9
        '</summary>
        Public Property KOYOKBN9() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN9Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN10
        Public Property NKOYOKBN10() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN10Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN10
        '</summary>
        Public Property KOYOKBN10() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN10Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN11
        Public Property NKOYOKBN11() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN11Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN11
        '</summary>
        Public Property KOYOKBN11() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN11Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN12
        Public Property NKOYOKBN12() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN12Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN12
        '</summary>
        Public Property KOYOKBN12() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN12Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN13
        Public Property NKOYOKBN13() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN13Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN13
        '</summary>
        Public Property KOYOKBN13() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN13Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN14
        Public Property NKOYOKBN14() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN14Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN14Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN14
        '</summary>
        Public Property KOYOKBN14() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN14Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN15
        Public Property NKOYOKBN15() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN15Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN15Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN15
        '</summary>
        Public Property KOYOKBN15() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN15Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN16
        Public Property NKOYOKBN16() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN16Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN16Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN16
        '</summary>
        Public Property KOYOKBN16() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN16Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : KOYOKBN17
        Public Property NKOYOKBN17() As Object
            Get
                Return Me(Me.tableESKTITBL2.KOYOKBN17Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN17Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : KOYOKBN17
        '</summary>
        Public Property KOYOKBN17() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.KOYOKBN17Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : DAMY2
        Public Property NDAMY2() As Object
            Get
                Return Me(Me.tableESKTITBL2.DAMY2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.DAMY2Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : DAMY2
        '</summary>
        Public Property DAMY2() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.DAMY2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.DAMY2Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : DAMY3
        Public Property NDAMY3() As Object
            Get
                Return Me(Me.tableESKTITBL2.DAMY3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.DAMY3Column.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : DAMY3
        '</summary>
        Public Property DAMY3() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.DAMY3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.DAMY3Column.ColumnName) = value
            End Set
        End Property
        
        '項目 : RowVersion
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableESKTITBL2.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : RowVersion
        '</summary>
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableESKTITBL2.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        '項目 : LastUpdateUserID
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableESKTITBL2.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : LastUpdateUserID
        '</summary>
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableESKTITBL2.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        '項目 : LastUpdateTime
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableESKTITBL2.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKTITBL2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        '<summary>
        '項目 : LastUpdateTime
        '</summary>
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableESKTITBL2.LastUpdateTimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKTITBL2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Function IsTEATE_MIDASHI1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI1Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI1Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN1Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN1Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO1Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO1Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU1Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU1Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU1Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI2Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI2Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN2Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN2Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO2Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO2Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU2Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU2Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU2Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI3Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI3Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN3Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN3Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO3Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO3Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU3Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU3Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU3Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI4Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI4Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN4Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN4Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO4Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO4Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU4Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU4Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU4Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI5Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI5Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN5Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN5Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO5Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO5Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU5Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU5Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU5Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI6Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI6Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN6Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN6Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO6Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO6Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU6Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU6Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU6Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI7Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI7Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN7Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN7Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO7Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO7Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU7Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU7Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU7Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI8Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI8Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN8Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN8Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO8Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO8Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU8Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU8Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU8Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI9Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI9Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN9Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN9Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO9Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO9Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KAKU9Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KAKU9Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KAKU9Null()
            Me(Me.tableESKTITBL2.TEATE_KAKU9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_MIDASHI10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_MIDASHI10Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_MIDASHI10Null()
            Me(Me.tableESKTITBL2.TEATE_MIDASHI10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_KOHEN10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_KOHEN10Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_KOHEN10Null()
            Me(Me.tableESKTITBL2.TEATE_KOHEN10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATE_HUGO10Null() As Boolean
            Return Me.IsNull(Me.tableESKTITBL2.TEATE_HUGO10Column.ColumnName)
        End Function
        
        Public Sub SetTEATE_HUGO10Null()
            Me(Me.tableESKTITBL2.TEATE_HUGO10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
