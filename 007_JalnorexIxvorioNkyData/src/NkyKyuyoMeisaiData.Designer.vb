Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyKyuyoMeisaiRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_NkyKyuyoMeisai As T_NkyKyuyoMeisaiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainName() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ShainNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.ShainNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ShainName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainNameFurigana() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ShainNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainNameFurigana() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.ShainNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ShainNameFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouKbnID() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KoyouKbnID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouKbnName() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouKbnName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KoyouKbnName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoyouKbnNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.BukaCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaCode() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.BukaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'BukaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaName() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.BukaNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.BukaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'BukaName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakushokuID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.YakushokuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakushokuID() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.YakushokuIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'YakushokuID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakushokuName() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.YakushokuNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakushokuName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.YakushokuNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'YakushokuName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.JigyoshoCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoshoCode() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.JigyoshoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'JigyoshoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoshoName() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.JigyoshoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoshoName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.JigyoshoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'JigyoshoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikyubi() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ShikyubiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShikyubiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Shikyubi() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyKyuyoMeisai.ShikyubiColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'Shikyubi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShikyubiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.BirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyKyuyoMeisai.BirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHokenChoshuKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.HokenChoshuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.HokenChoshuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HokenChoshuKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.HokenChoshuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'HokenChoshuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.HokenChoshuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ShiharaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.ShiharaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ShiharaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyoHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KoyoHokenKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoyoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyoHokenKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyKyuyoMeisai.KoyoHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KoyoHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KoyoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRodoHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.RodoHokenKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.RodoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RodoHokenKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.RodoHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'RodoHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.RodoHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRosaiHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.RosaiHokenKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.RosaiHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RosaiHokenKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyKyuyoMeisai.RosaiHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'RosaiHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.RosaiHokenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTotalShikyu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.TotalShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TotalShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.TotalShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'TotalShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TotalShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.KazeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KazeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.KazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'KazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHikazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.HikazeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HikazeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.HikazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'HikazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukinIkkatsuShikyu() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.TsukinIkkatsuShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TsukinIkkatsuShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukinIkkatsuShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.TsukinIkkatsuShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'TsukinIkkatsuShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.TsukinIkkatsuShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChinginShukeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.ChinginShukeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ChinginShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChinginShukeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.ChinginShukeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'ChinginShukeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.ChinginShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHoushuShukeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.HoushuShukeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.HoushuShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HoushuShukeiTaisho() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisai.HoushuShukeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisai' にある列 'HoushuShukeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyKyuyoMeisai.HoushuShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
