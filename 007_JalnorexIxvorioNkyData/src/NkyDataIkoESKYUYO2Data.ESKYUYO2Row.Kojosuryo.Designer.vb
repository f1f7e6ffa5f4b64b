Partial Public Class NkyDataIkoESKYUYO2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKYUYO2Row
        Inherits Global.System.Data.DataRow
        
        Public Property NKOJOSURYO9() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO9Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO9() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO10() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO10Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO10() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO11() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO11Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO11() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO11Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO12() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO12Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO12() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO12Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO13() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO13Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO13Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO13() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO13Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO14() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO14Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO14Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO14() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO14Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO14Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO15() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO15Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO15Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO15() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO15Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO15Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO16() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO16Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO16Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO16() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO16Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO16Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO17() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO17Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO17Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO17() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO17Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO17Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO18() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO18Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO18Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO18() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO18Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO18Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO19() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO19Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO19Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO19() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO19Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO19Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOSURYO20() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOSURYO20Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOSURYO20() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOSURYO20Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOSURYO20Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTEATEKEI() As Object
            Get
                Return Me(Me.tableESKYUYO2.TEATEKEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TEATEKEI() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.TEATEKEIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TEATEKEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOJOKEI() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOJOKEIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOKEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KOJOKEI() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOJOKEIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOJOKEIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NHASUKIN() As Object
            Get
                Return Me(Me.tableESKYUYO2.HASUKINColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HASUKINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HASUKIN() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.HASUKINColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HASUKINColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKEKKINTAN2() As Object
            Get
                Return Me(Me.tableESKYUYO2.KEKKINTAN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KEKKINTAN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KEKKINTAN2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KEKKINTAN2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KEKKINTAN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NFUSYUROTAN2() As Object
            Get
                Return Me(Me.tableESKYUYO2.FUSYUROTAN2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.FUSYUROTAN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property FUSYUROTAN2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.FUSYUROTAN2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.FUSYUROTAN2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NHFTIMEOUT2() As Object
            Get
                Return Me(Me.tableESKYUYO2.HFTIMEOUT2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HFTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property HFTIMEOUT2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.HFTIMEOUT2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HFTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NHSTIMEOUT2() As Object
            Get
                Return Me(Me.tableESKYUYO2.HSTIMEOUT2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.HSTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property HSTIMEOUT2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.HSTIMEOUT2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.HSTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKFTIMEOUT2() As Object
            Get
                Return Me(Me.tableESKYUYO2.KFTIMEOUT2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KFTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KFTIMEOUT2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KFTIMEOUT2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KFTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NKSTIMEOUT2() As Object
            Get
                Return Me(Me.tableESKYUYO2.KSTIMEOUT2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KSTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KSTIMEOUT2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KSTIMEOUT2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KSTIMEOUT2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTUKINKU4_TEIKIGAKU1() As Object
            Get
                Return Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TUKINKU4_TEIKIGAKU1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTUKINKU4_TEIKIGAKU2() As Object
            Get
                Return Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TUKINKU4_TEIKIGAKU2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTUKINKU4_TEIKIGAKU3() As Object
            Get
                Return Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TUKINKU4_TEIKIGAKU3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TEIKIGAKU3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTUKINKU4_TUKINHI1() As Object
            Get
                Return Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI1Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TUKINKU4_TUKINHI1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTUKINKU4_TUKINHI2() As Object
            Get
                Return Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI2Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TUKINKU4_TUKINHI2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NTUKINKU4_TUKINHI3() As Object
            Get
                Return Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI3Column.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TUKINKU4_TUKINHI3() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.TUKINKU4_TUKINHI3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NSYUKKINTOKI() As Object
            Get
                Return Me(Me.tableESKYUYO2.SYUKKINTOKIColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.SYUKKINTOKIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SYUKKINTOKI() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.SYUKKINTOKIColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.SYUKKINTOKIColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NKOYOTAISYOGAKU() As Object
            Get
                Return Me(Me.tableESKYUYO2.KOYOTAISYOGAKUColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.KOYOTAISYOGAKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KOYOTAISYOGAKU() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKYUYO2.KOYOTAISYOGAKUColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set
                Me(Me.tableESKYUYO2.KOYOTAISYOGAKUColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NYUKYU_F() As Object
            Get
                Return Me(Me.tableESKYUYO2.YUKYU_FColumn.ColumnName)
            End Get
            Set
                Me(Me.tableESKYUYO2.YUKYU_FColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
