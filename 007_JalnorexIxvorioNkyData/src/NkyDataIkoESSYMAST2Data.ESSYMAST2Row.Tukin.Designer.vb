Partial Public Class NkyDataIkoESSYMAST2Data
	Inherits Global.System.Data.DataSet
	
    Partial Public Class ESSYMAST2Row
        Inherits Global.System.Data.DataRow

        Public Property YUKYU_KASAN() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.YUKYU_KASANColumn.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.YUKYU_KASANColumn.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_TUKISU1() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_TUKISU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_TUKISU1Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_TUKISU1() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_TUKISU1Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_TUKISU1Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_TUKISU2() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_TUKISU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_TUKISU2Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_TUKISU2() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_TUKISU2Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_TUKISU2Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_TUKISU3() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_TUKISU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_TUKISU3Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_TUKISU3() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_TUKISU3Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_TUKISU3Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_SIKYUTUKI1() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI1Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_SIKYUTUKI1() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI1Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI1Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_SIKYUTUKI2() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI2Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_SIKYUTUKI2() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI2Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI2Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_SIKYUTUKI3() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI3Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_SIKYUTUKI3() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI3Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_SIKYUTUKI3Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_KINGAKU1() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_KINGAKU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_KINGAKU1Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_KINGAKU1() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_KINGAKU1Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_KINGAKU1Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_KINGAKU2() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_KINGAKU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_KINGAKU2Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_KINGAKU2() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_KINGAKU2Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_KINGAKU2Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_KINGAKU3() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_KINGAKU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_KINGAKU3Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_KINGAKU3() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_KINGAKU3Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_KINGAKU3Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_BIKOU1() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_BIKOU1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_BIKOU1Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_BIKOU1() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_BIKOU1Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_BIKOU1Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_BIKOU2() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_BIKOU2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_BIKOU2Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_BIKOU2() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_BIKOU2Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_BIKOU2Column.ColumnName) = value
            End Set
        End Property
        Public Property NTUKIN_BIKOU3() As Object
            Get
                Return Me(Me.tableESSYMAST2.TUKIN_BIKOU3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.TUKIN_BIKOU3Column.ColumnName) = value
            End Set
        End Property
        Public Property TUKIN_BIKOU3() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.TUKIN_BIKOU3Column.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.TUKIN_BIKOU3Column.ColumnName) = value
            End Set
        End Property
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableESSYMAST2.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableESSYMAST2.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableESSYMAST2.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableESSYMAST2.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSYMAST2.LastUpdateUserIDColumn.ColumnName)), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSYMAST2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableESSYMAST2.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSYMAST2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableESSYMAST2.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableESSYMAST2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        Public Function IsSCODENull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SCODEColumn.ColumnName)
        End Function
        Public Sub SetSCODENull()
            Me(Me.tableESSYMAST2.SCODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsSNONull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SNOColumn.ColumnName)
        End Function
        Public Sub SetSNONull()
            Me(Me.tableESSYMAST2.SNOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsSNAMENull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SNAMEColumn.ColumnName)
        End Function
        Public Sub SetSNAMENull()
            Me(Me.tableESSYMAST2.SNAMEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsFURIGANENull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.FURIGANEColumn.ColumnName)
        End Function
        Public Sub SetFURIGANENull()
            Me(Me.tableESSYMAST2.FURIGANEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsYUKYU_SYUTOKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_SYUTOKUColumn.ColumnName)
        End Function
        Public Sub SetYUKYU_SYUTOKUNull()
            Me(Me.tableESSYMAST2.YUKYU_SYUTOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsYUKYU_CNV_FST_FNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YUKYU_CNV_FST_FColumn.ColumnName)
        End Function
        Public Sub SetYUKYU_CNV_FST_FNull()
            Me(Me.tableESSYMAST2.YUKYU_CNV_FST_FColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsDAMY1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.DAMY1Column.ColumnName)
        End Function
        Public Sub SetDAMY1Null()
            Me(Me.tableESSYMAST2.DAMY1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsKAIGO_JIKKO_FNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.KAIGO_JIKKO_FColumn.ColumnName)
        End Function
        Public Sub SetKAIGO_JIKKO_FNull()
            Me(Me.tableESSYMAST2.KAIGO_JIKKO_FColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsSYAHO_JIKKO_FNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SYAHO_JIKKO_FColumn.ColumnName)
        End Function
        Public Sub SetSYAHO_JIKKO_FNull()
            Me(Me.tableESSYMAST2.SYAHO_JIKKO_FColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsSYAHO_KENKOKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SYAHO_KENKOKUColumn.ColumnName)
        End Function
        Public Sub SetSYAHO_KENKOKUNull()
            Me(Me.tableESSYMAST2.SYAHO_KENKOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsSYAHO_KOUSEIKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SYAHO_KOUSEIKUColumn.ColumnName)
        End Function
        Public Sub SetSYAHO_KOUSEIKUNull()
            Me(Me.tableESSYMAST2.SYAHO_KOUSEIKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsSYOKUINull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SYOKUIColumn.ColumnName)
        End Function
        Public Sub SetSYOKUINull()
            Me(Me.tableESSYMAST2.SYOKUIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsADRESS1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.ADRESS1Column.ColumnName)
        End Function
        Public Sub SetADRESS1Null()
            Me(Me.tableESSYMAST2.ADRESS1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsADRESS2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.ADRESS2Column.ColumnName)
        End Function
        Public Sub SetADRESS2Null()
            Me(Me.tableESSYMAST2.ADRESS2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsTEL1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TEL1Column.ColumnName)
        End Function
        Public Sub SetTEL1Null()
            Me(Me.tableESSYMAST2.TEL1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsTEL2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TEL2Column.ColumnName)
        End Function
        Public Sub SetTEL2Null()
            Me(Me.tableESSYMAST2.TEL2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsTEL3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TEL3Column.ColumnName)
        End Function
        Public Sub SetTEL3Null()
            Me(Me.tableESSYMAST2.TEL3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsYOKINKUBUNNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.YOKINKUBUNColumn.ColumnName)
        End Function
        Public Sub SetYOKINKUBUNNull()
            Me(Me.tableESSYMAST2.YOKINKUBUNColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsSEIKUNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.SEIKUColumn.ColumnName)
        End Function
        Public Sub SetSEIKUNull()
            Me(Me.tableESSYMAST2.SEIKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsBURTHNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.BURTHColumn.ColumnName)
        End Function
        Public Sub SetBURTHNull()
            Me(Me.tableESSYMAST2.BURTHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsBURTHYEARNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.BURTHYEARColumn.ColumnName)
        End Function
        Public Sub SetBURTHYEARNull()
            Me(Me.tableESSYMAST2.BURTHYEARColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsBURTHMONTHNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.BURTHMONTHColumn.ColumnName)
        End Function
        Public Sub SetBURTHMONTHNull()
            Me(Me.tableESSYMAST2.BURTHMONTHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsBURTHDAYNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.BURTHDAYColumn.ColumnName)
        End Function
        Public Sub SetBURTHDAYNull()
            Me(Me.tableESSYMAST2.BURTHDAYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsNYUSYANull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NYUSYAColumn.ColumnName)
        End Function
        Public Sub SetNYUSYANull()
            Me(Me.tableESSYMAST2.NYUSYAColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsNYUSYAYEARNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NYUSYAYEARColumn.ColumnName)
        End Function
        Public Sub SetNYUSYAYEARNull()
            Me(Me.tableESSYMAST2.NYUSYAYEARColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsNYUSYAMONTHNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NYUSYAMONTHColumn.ColumnName)
        End Function
        Public Sub SetNYUSYAMONTHNull()
            Me(Me.tableESSYMAST2.NYUSYAMONTHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsNYUSYADAYNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.NYUSYADAYColumn.ColumnName)
        End Function
        Public Sub SetNYUSYADAYNull()
            Me(Me.tableESSYMAST2.NYUSYADAYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsTAISYANull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TAISYAColumn.ColumnName)
        End Function
        Public Sub SetTAISYANull()
            Me(Me.tableESSYMAST2.TAISYAColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsTAISYAYEARNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TAISYAYEARColumn.ColumnName)
        End Function
        Public Sub SetTAISYAYEARNull()
            Me(Me.tableESSYMAST2.TAISYAYEARColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsTAISYAMONTHNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TAISYAMONTHColumn.ColumnName)
        End Function
        Public Sub SetTAISYAMONTHNull()
            Me(Me.tableESSYMAST2.TAISYAMONTHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsTAISYADAYNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.TAISYADAYColumn.ColumnName)
        End Function
        Public Sub SetTAISYADAYNull()
            Me(Me.tableESSYMAST2.TAISYADAYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsT1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.T1Column.ColumnName)
        End Function
        Public Sub SetT1Null()
            Me(Me.tableESSYMAST2.T1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsT2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.T2Column.ColumnName)
        End Function
        Public Sub SetT2Null()
            Me(Me.tableESSYMAST2.T2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsBIKOUNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.BIKOUColumn.ColumnName)
        End Function
        Public Sub SetBIKOUNull()
            Me(Me.tableESSYMAST2.BIKOUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsDAMY3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.DAMY3Column.ColumnName)
        End Function
        Public Sub SetDAMY3Null()
            Me(Me.tableESSYMAST2.DAMY3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsIRAIBUNKCNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.IRAIBUNKCColumn.ColumnName)
        End Function
        Public Sub SetIRAIBUNKCNull()
            Me(Me.tableESSYMAST2.IRAIBUNKCColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsFURIKOMIBUNKCNull() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.FURIKOMIBUNKCColumn.ColumnName)
        End Function
        Public Sub SetFURIKOMIBUNKCNull()
            Me(Me.tableESSYMAST2.FURIKOMIBUNKCColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsFREECODE1Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.FREECODE1Column.ColumnName)
        End Function
        Public Sub SetFREECODE1Null()
            Me(Me.tableESSYMAST2.FREECODE1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsFREECODE2Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.FREECODE2Column.ColumnName)
        End Function
        Public Sub SetFREECODE2Null()
            Me(Me.tableESSYMAST2.FREECODE2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsFREECODE3Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.FREECODE3Column.ColumnName)
        End Function
        Public Sub SetFREECODE3Null()
            Me(Me.tableESSYMAST2.FREECODE3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        Public Function IsFREECODE4Null() As Boolean
            Return Me.IsNull(Me.tableESSYMAST2.FREECODE4Column.ColumnName)
        End Function

    End Class

End Class
