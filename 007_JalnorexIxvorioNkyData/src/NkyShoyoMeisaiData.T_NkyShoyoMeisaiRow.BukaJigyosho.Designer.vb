Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyShoyoMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShoyoMeisaiRow
        Inherits Global.System.Data.DataRow
        
        Public Property KoyouKbnID() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.KoyouKbnIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'KoyouKbnID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouKbnName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KoyouKbnNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KoyouKbnNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouKbnName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.KoyouKbnNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'KoyouKbnName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KoyouKbnNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.BukaCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaCode() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.BukaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'BukaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.BukaNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.BukaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'BukaName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakushokuID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.YakushokuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakushokuID() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.YakushokuIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'YakushokuID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakushokuName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.YakushokuNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakushokuName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.YakushokuNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'YakushokuName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.JigyoshoCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoshoCode() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.JigyoshoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'JigyoshoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoshoName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.JigyoshoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoshoName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.JigyoshoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'JigyoshoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikyubi() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShikyubiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShikyubiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Shikyubi() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyShoyoMeisai.ShikyubiColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'Shikyubi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShikyubiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShoyoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShoyoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShoyoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.BirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyShoyoMeisai.BirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShiharaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShiharaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShiharaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyoHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KoyoHokenKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KoyoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyoHokenKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.KoyoHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'KoyoHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KoyoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRodoHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.RodoHokenKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.RodoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RodoHokenKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.RodoHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'RodoHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.RodoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRosaiHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.RosaiHokenKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.RosaiHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RosaiHokenKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.RosaiHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'RosaiHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.RosaiHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTotalShikyu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.TotalShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.TotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TotalShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.TotalShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'TotalShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.TotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KazeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KazeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.KazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'KazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHikazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.HikazeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HikazeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.HikazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'HikazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChinginShukeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ChinginShukeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ChinginShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChinginShukeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.ChinginShukeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ChinginShukeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ChinginShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHoushuShukeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.HoushuShukeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.HoushuShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HoushuShukeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisai.HoushuShukeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'HoushuShukeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.HoushuShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyosu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.FuyosuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.FuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Fuyosu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.FuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'Fuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.FuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyosuChoseiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyosuChoseiKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'FuyosuChoseiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChoseiMaeFuyosu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ChoseiMaeFuyosuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ChoseiMaeFuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChoseiMaeFuyosu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.ChoseiMaeFuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ChoseiMaeFuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ChoseiMaeFuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyosuChoseiNeedKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.FuyosuChoseiNeedKbnColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
