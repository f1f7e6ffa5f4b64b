Option Strict Off
Option Explicit On

Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYUYO2Row
        Inherits Global.System.Data.DataRow
        
        Public Property YUKYU_F() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.YUKYU_FColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYU_FColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHIKAZEI_TEIKI() As Object
            Get
                Return Me(Me.tableESKYUYO2.HIKAZEI_TEIKIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HIKAZEI_TEIKIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HIKAZEI_TEIKI() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.HIKAZEI_TEIKIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HIKAZEI_TEIKIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKAIGO() As Object
            Get
                Return Me(Me.tableESKYUYO2.KAIGOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KAIGOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KAIGO() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KAIGOColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KAIGOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableESKYUYO2.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableESKYUYO2.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableESKYUYO2.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableESKYUYO2.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableESKYUYO2.LastUpdateTimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Function IsSCODENull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SCODEColumn.ColumnName)
        End Function
        
        Public Sub SetSCODENull()
            Me(Me.tableESKYUYO2.SCODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSNONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SNOColumn.ColumnName)
        End Function
        
        Public Sub SetSNONull()
            Me(Me.tableESKYUYO2.SNOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSIKYUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SIKYUColumn.ColumnName)
        End Function
        
        Public Sub SetSIKYUNull()
            Me(Me.tableESKYUYO2.SIKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKIHONKYUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KIHONKYUColumn.ColumnName)
        End Function
        
        Public Sub SetKIHONKYUNull()
            Me(Me.tableESKYUYO2.KIHONKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.YUKYUColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYUNull()
            Me(Me.tableESKYUYO2.YUKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYUSYOUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.YUKYUSYOUColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYUSYOUNull()
            Me(Me.tableESKYUYO2.YUKYUSYOUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYU_KOSIN_FNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.YUKYU_KOSIN_FColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYU_KOSIN_FNull()
            Me(Me.tableESKYUYO2.YUKYU_KOSIN_FColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOYOKUColumn.ColumnName)
        End Function
        
        Public Sub SetKOYOKUNull()
            Me(Me.tableESKYUYO2.KOYOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTUKINKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TUKINKUColumn.ColumnName)
        End Function
        
        Public Sub SetTUKINKUNull()
            Me(Me.tableESKYUYO2.TUKINKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEIKI_BETUKINNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEIKI_BETUKINColumn.ColumnName)
        End Function
        
        Public Sub SetTEIKI_BETUKINNull()
            Me(Me.tableESKYUYO2.TEIKI_BETUKINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZANGYOTENull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.ZANGYOTEColumn.ColumnName)
        End Function
        
        Public Sub SetZANGYOTENull()
            Me(Me.tableESKYUYO2.ZANGYOTEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUSYURONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.FUSYUROColumn.ColumnName)
        End Function
        
        Public Sub SetFUSYURONull()
            Me(Me.tableESKYUYO2.FUSYUROColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSOSIKYUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SOSIKYUColumn.ColumnName)
        End Function
        
        Public Sub SetSOSIKYUNull()
            Me(Me.tableESKYUYO2.SOSIKYUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKAZEISOGAKNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KAZEISOGAKColumn.ColumnName)
        End Function
        
        Public Sub SetKAZEISOGAKNull()
            Me(Me.tableESKYUYO2.KAZEISOGAKColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsYUKYUZANNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.YUKYUZANColumn.ColumnName)
        End Function
        
        Public Sub SetYUKYUZANNull()
            Me(Me.tableESKYUYO2.YUKYUZANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKENHONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KENHOColumn.ColumnName)
        End Function
        
        Public Sub SetKENHONull()
            Me(Me.tableESKYUYO2.KENHOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOUSEINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOUSEIColumn.ColumnName)
        End Function
        
        Public Sub SetKOUSEINull()
            Me(Me.tableESKYUYO2.KOUSEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOUNENNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOUNENColumn.ColumnName)
        End Function
        
        Public Sub SetKOUNENNull()
            Me(Me.tableESKYUYO2.KOUNENColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOYOHNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOYOHColumn.ColumnName)
        End Function
        
        Public Sub SetKOYOHNull()
            Me(Me.tableESKYUYO2.KOYOHColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDAMY3Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.DAMY3Column.ColumnName)
        End Function
        
        Public Sub SetDAMY3Null()
            Me(Me.tableESKYUYO2.DAMY3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYOTOKUZEINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SYOTOKUZEIColumn.ColumnName)
        End Function
        
        Public Sub SetSYOTOKUZEINull()
            Me(Me.tableESKYUYO2.SYOTOKUZEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZYUMINZEINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.ZYUMINZEIColumn.ColumnName)
        End Function
        
        Public Sub SetZYUMINZEINull()
            Me(Me.tableESKYUYO2.ZYUMINZEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEIKI_KINNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEIKI_KINColumn.ColumnName)
        End Function
        
        Public Sub SetTEIKI_KINNull()
            Me(Me.tableESKYUYO2.TEIKI_KINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOZYOKEINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOZYOKEIColumn.ColumnName)
        End Function
        
        Public Sub SetKOZYOKEINull()
            Me(Me.tableESKYUYO2.KOZYOKEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTYOSEIGAKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TYOSEIGAKUColumn.ColumnName)
        End Function
        
        Public Sub SetTYOSEIGAKUNull()
            Me(Me.tableESKYUYO2.TYOSEIGAKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSASIHIKINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SASIHIKIColumn.ColumnName)
        End Function
        
        Public Sub SetSASIHIKINull()
            Me(Me.tableESKYUYO2.SASIHIKIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSYUKKINNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SYUKKINColumn.ColumnName)
        End Function
        
        Public Sub SetSYUKKINNull()
            Me(Me.tableESKYUYO2.SYUKKINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKEKKINHINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KEKKINHIColumn.ColumnName)
        End Function
        
        Public Sub SetKEKKINHINull()
            Me(Me.tableESKYUYO2.KEKKINHIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUSYUROTIMENull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.FUSYUROTIMEColumn.ColumnName)
        End Function
        
        Public Sub SetFUSYUROTIMENull()
            Me(Me.tableESKYUYO2.FUSYUROTIMEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZEIKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.ZEIKUColumn.ColumnName)
        End Function
        
        Public Sub SetZEIKUNull()
            Me(Me.tableESKYUYO2.ZEIKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOTURANNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.OTURANColumn.ColumnName)
        End Function
        
        Public Sub SetOTURANNull()
            Me(Me.tableESKYUYO2.OTURANColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHFZANGYONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HFZANGYOColumn.ColumnName)
        End Function
        
        Public Sub SetHFZANGYONull()
            Me(Me.tableESKYUYO2.HFZANGYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHSZANGYONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HSZANGYOColumn.ColumnName)
        End Function
        
        Public Sub SetHSZANGYONull()
            Me(Me.tableESKYUYO2.HSZANGYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKFZANGYONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KFZANGYOColumn.ColumnName)
        End Function
        
        Public Sub SetKFZANGYONull()
            Me(Me.tableESKYUYO2.KFZANGYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKSZANGYONull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KSZANGYOColumn.ColumnName)
        End Function
        
        Public Sub SetKSZANGYONull()
            Me(Me.tableESKYUYO2.KSZANGYOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUYOSYASUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.FUYOSYASUColumn.ColumnName)
        End Function
        
        Public Sub SetFUYOSYASUNull()
            Me(Me.tableESKYUYO2.FUYOSYASUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRODODAYNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.RODODAYColumn.ColumnName)
        End Function
        
        Public Sub SetRODODAYNull()
            Me(Me.tableESKYUYO2.RODODAYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKYURYOKUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KYURYOKUColumn.ColumnName)
        End Function
        
        Public Sub SetKYURYOKUNull()
            Me(Me.tableESKYUYO2.KYURYOKUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHIKAZEIKEINull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HIKAZEIKEIColumn.ColumnName)
        End Function
        
        Public Sub SetHIKAZEIKEINull()
            Me(Me.tableESKYUYO2.HIKAZEIKEIColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSOCHINGINNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.SOCHINGINColumn.ColumnName)
        End Function
        
        Public Sub SetSOCHINGINNull()
            Me(Me.tableESKYUYO2.SOCHINGINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDAMY2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.DAMY2Column.ColumnName)
        End Function
        
        Public Sub SetDAMY2Null()
            Me(Me.tableESKYUYO2.DAMY2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHFZANMONEYNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HFZANMONEYColumn.ColumnName)
        End Function
        
        Public Sub SetHFZANMONEYNull()
            Me(Me.tableESKYUYO2.HFZANMONEYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHSZANMONEYNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HSZANMONEYColumn.ColumnName)
        End Function
        
        Public Sub SetHSZANMONEYNull()
            Me(Me.tableESKYUYO2.HSZANMONEYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKFZANMONEYNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KFZANMONEYColumn.ColumnName)
        End Function
        
        Public Sub SetKFZANMONEYNull()
            Me(Me.tableESKYUYO2.KFZANMONEYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKSZANMONEYNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KSZANMONEYColumn.ColumnName)
        End Function
        
        Public Sub SetKSZANMONEYNull()
            Me(Me.tableESKYUYO2.KSZANMONEYColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIRAIBUNKCNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.IRAIBUNKCColumn.ColumnName)
        End Function
        
        Public Sub SetIRAIBUNKCNull()
            Me(Me.tableESKYUYO2.IRAIBUNKCColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFURIKOMIBUNKCNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.FURIKOMIBUNKCColumn.ColumnName)
        End Function
        
        Public Sub SetFURIKOMIBUNKCNull()
            Me(Me.tableESKYUYO2.FURIKOMIBUNKCColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOTOFUNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.OTOFUColumn.ColumnName)
        End Function
        
        Public Sub SetOTOFUNull()
            Me(Me.tableESKYUYO2.OTOFUColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTHNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.THColumn.ColumnName)
        End Function
        
        Public Sub SetTHNull()
            Me(Me.tableESKYUYO2.THColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHASUMOTOKINNull() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.HASUMOTOKINColumn.ColumnName)
        End Function
        
        Public Sub SetHASUMOTOKINNull()
            Me(Me.tableESKYUYO2.HASUMOTOKINColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN1Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN1Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN1Null()
            Me(Me.tableESKYUYO2.TEATEKIN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN2Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN2Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN2Null()
            Me(Me.tableESKYUYO2.TEATEKIN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN3Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN3Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN3Null()
            Me(Me.tableESKYUYO2.TEATEKIN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN4Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN4Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN4Null()
            Me(Me.tableESKYUYO2.TEATEKIN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN5Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN5Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN5Null()
            Me(Me.tableESKYUYO2.TEATEKIN5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN6Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN6Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN6Null()
            Me(Me.tableESKYUYO2.TEATEKIN6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN7Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN7Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN7Null()
            Me(Me.tableESKYUYO2.TEATEKIN7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN8Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN8Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN8Null()
            Me(Me.tableESKYUYO2.TEATEKIN8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN9Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN9Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN9Null()
            Me(Me.tableESKYUYO2.TEATEKIN9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN10Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN10Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN10Null()
            Me(Me.tableESKYUYO2.TEATEKIN10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN11Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN11Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN11Null()
            Me(Me.tableESKYUYO2.TEATEKIN11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN12Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN12Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN12Null()
            Me(Me.tableESKYUYO2.TEATEKIN12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN13Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN13Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN13Null()
            Me(Me.tableESKYUYO2.TEATEKIN13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN14Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN14Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN14Null()
            Me(Me.tableESKYUYO2.TEATEKIN14Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN15Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN15Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN15Null()
            Me(Me.tableESKYUYO2.TEATEKIN15Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN16Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN16Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN16Null()
            Me(Me.tableESKYUYO2.TEATEKIN16Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN17Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN17Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN17Null()
            Me(Me.tableESKYUYO2.TEATEKIN17Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN18Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN18Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN18Null()
            Me(Me.tableESKYUYO2.TEATEKIN18Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN19Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN19Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN19Null()
            Me(Me.tableESKYUYO2.TEATEKIN19Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTEATEKIN20Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.TEATEKIN20Column.ColumnName)
        End Function
        
        Public Sub SetTEATEKIN20Null()
            Me(Me.tableESKYUYO2.TEATEKIN20Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKOJOKIN1Null() As Boolean
            Return Me.IsNull(Me.tableESKYUYO2.KOJOKIN1Column.ColumnName)
        End Function
        
        Public Sub SetKOJOKIN1Null()
            Me(Me.tableESKYUYO2.KOJOKIN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
