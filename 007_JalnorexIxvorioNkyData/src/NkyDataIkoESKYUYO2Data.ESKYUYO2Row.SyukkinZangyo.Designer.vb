Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYUYO2Row
        Inherits Global.System.Data.DataRow
        
        Public Property NSYUKKIN() As Object
            Get
                Return Me(Me.tableESKYUYO2.SYUKKINColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SYUKKINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SYUKKIN() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.SYUKKINColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SYUKKINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKEKKINHI() As Object
            Get
                Return Me(Me.tableESKYUYO2.KEKKINHIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KEKKINHIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KEKKINHI() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.KEKKINHIColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KEKKINHIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NFUSYUROTIME() As Object
            Get
                Return Me(Me.tableESKYUYO2.FUSYUROTIMEColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.FUSYUROTIMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FUSYUROTIME() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.FUSYUROTIMEColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.FUSYUROTIMEColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NZEIKU() As Object
            Get
                Return Me(Me.tableESKYUYO2.ZEIKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.ZEIKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZEIKU() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.ZEIKUColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.ZEIKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NOTURAN() As Object
            Get
                Return Me(Me.tableESKYUYO2.OTURANColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.OTURANColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property OTURAN() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.OTURANColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.OTURANColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHFZANGYO() As Object
            Get
                Return Me(Me.tableESKYUYO2.HFZANGYOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HFZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HFZANGYO() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.HFZANGYOColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HFZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHSZANGYO() As Object
            Get
                Return Me(Me.tableESKYUYO2.HSZANGYOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HSZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HSZANGYO() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.HSZANGYOColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HSZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKFZANGYO() As Object
            Get
                Return Me(Me.tableESKYUYO2.KFZANGYOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KFZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KFZANGYO() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.KFZANGYOColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KFZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKSZANGYO() As Object
            Get
                Return Me(Me.tableESKYUYO2.KSZANGYOColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KSZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KSZANGYO() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.KSZANGYOColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KSZANGYOColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NFUYOSYASU() As Object
            Get
                Return Me(Me.tableESKYUYO2.FUYOSYASUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.FUYOSYASUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FUYOSYASU() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.FUYOSYASUColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.FUYOSYASUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NRODODAY() As Object
            Get
                Return Me(Me.tableESKYUYO2.RODODAYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.RODODAYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RODODAY() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.RODODAYColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.RODODAYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKYURYOKU() As Object
            Get
                Return Me(Me.tableESKYUYO2.KYURYOKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KYURYOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KYURYOKU() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.KYURYOKUColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KYURYOKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHIKAZEIKEI() As Object
            Get
                Return Me(Me.tableESKYUYO2.HIKAZEIKEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HIKAZEIKEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HIKAZEIKEI() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.HIKAZEIKEIColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HIKAZEIKEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NSOCHINGIN() As Object
            Get
                Return Me(Me.tableESKYUYO2.SOCHINGINColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SOCHINGINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SOCHINGIN() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.SOCHINGINColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SOCHINGINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NDAMY2() As Object
            Get
                Return Me(Me.tableESKYUYO2.DAMY2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.DAMY2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DAMY2() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.DAMY2Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.DAMY2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NHFZANMONEY() As Object
            Get
                Return Me(Me.tableESKYUYO2.HFZANMONEYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HFZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HFZANMONEY() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.HFZANMONEYColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HFZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHSZANMONEY() As Object
            Get
                Return Me(Me.tableESKYUYO2.HSZANMONEYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HSZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HSZANMONEY() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.HSZANMONEYColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HSZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKFZANMONEY() As Object
            Get
                Return Me(Me.tableESKYUYO2.KFZANMONEYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KFZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KFZANMONEY() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.KFZANMONEYColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KFZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKSZANMONEY() As Object
            Get
                Return Me(Me.tableESKYUYO2.KSZANMONEYColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KSZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KSZANMONEY() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.KSZANMONEYColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KSZANMONEYColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NIRAIBUNKC() As Object
            Get
                Return Me(Me.tableESKYUYO2.IRAIBUNKCColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.IRAIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property IRAIBUNKC() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.IRAIBUNKCColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.IRAIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NFURIKOMIBUNKC() As Object
            Get
                Return Me(Me.tableESKYUYO2.FURIKOMIBUNKCColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.FURIKOMIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FURIKOMIBUNKC() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.FURIKOMIBUNKCColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.FURIKOMIBUNKCColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NOTOFU() As Object
            Get
                Return Me(Me.tableESKYUYO2.OTOFUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.OTOFUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property OTOFU() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.OTOFUColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.OTOFUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NTH() As Object
            Get
                Return Me(Me.tableESKYUYO2.THColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.THColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TH() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.THColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.THColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHASUMOTOKIN() As Object
            Get
                Return Me(Me.tableESKYUYO2.HASUMOTOKINColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HASUMOTOKINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HASUMOTOKIN() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.HASUMOTOKINColumn.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HASUMOTOKINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN1() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN1() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.TEATEKIN1Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN2() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN2() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.TEATEKIN2Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN3() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN3() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.TEATEKIN3Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN4() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN4Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN4() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.TEATEKIN4Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN5() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN5Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN5() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.TEATEKIN5Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN6() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN6Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN6() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.TEATEKIN6Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKIN7() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKIN7Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKIN7() As String
            Get
                Try 
                    Return CType(NStr(Me(Me.tableESKYUYO2.TEATEKIN7Column.ColumnName)),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKIN7Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
