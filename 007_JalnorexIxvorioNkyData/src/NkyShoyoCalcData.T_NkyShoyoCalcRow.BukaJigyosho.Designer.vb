Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyShoyoCalcData
    Inherits Global.System.Data.DataSet

    Partial Public Class T_NkyShoyoCalcRow
        Inherits Global.System.Data.DataRow

        Public Property KoyouKbnID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoCalc.KoyouKbnIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'KoyouKbnID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalc.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoyouKbnName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.KoyouKbnNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.KoyouKbnNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.KoyouKbnNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'KoyouKbnName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.KoyouKbnNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.BukaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.BukaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property BukaCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.BukaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'BukaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.BukaCodeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NBukaName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.BukaNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.BukaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BukaName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.BukaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'BukaName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.BukaNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NYakushokuID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.YakushokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property YakushokuID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoCalc.YakushokuIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'YakushokuID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalc.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NYakushokuName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.YakushokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property YakushokuName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.YakushokuNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'YakushokuName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.JigyoshoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoCode() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoCalc.JigyoshoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'JigyoshoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalc.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJigyoshoName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.JigyoshoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.JigyoshoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'JigyoshoName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikyubi() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShikyubiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Shikyubi() As Date
            Get
                Try
                    Return CDate(Me(Me.tableT_NkyShoyoCalc.ShikyubiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'Shikyubi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyShoyoCalc.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShoyoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.ShoyoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShoyoName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.BirthdayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        Public Property Birthday() As Date
            Get
                Try
                    Return CDate(Me(Me.tableT_NkyShoyoCalc.BirthdayColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyShoyoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShiharaiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ShiharaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.ShiharaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ShiharaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoyoHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.KoyoHokenKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.KoyoHokenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyoHokenKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.KoyoHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'KoyoHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShoyoCalc.KoyoHokenKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRodoHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.RodoHokenKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.RodoHokenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property RodoHokenKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShoyoCalc.RodoHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'RodoHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalc.RodoHokenKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRosaiHokenKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.RosaiHokenKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.RosaiHokenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property RosaiHokenKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.RosaiHokenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'RosaiHokenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShoyoCalc.RosaiHokenKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTotalShikyu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.TotalShikyuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.TotalShikyuColumn.ColumnName) = value
            End Set
        End Property

        Public Property TotalShikyu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.TotalShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'TotalShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.TotalShikyuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.KazeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property KazeiTaisho() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.KazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'KazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHikazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.HikazeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HikazeiTaisho() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.HikazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'HikazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NChinginShukeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ChinginShukeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.ChinginShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ChinginShukeiTaisho() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.ChinginShukeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ChinginShukeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.ChinginShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHoushuShukeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.HoushuShukeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.HoushuShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HoushuShukeiTaisho() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShoyoCalc.HoushuShukeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'HoushuShukeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalc.HoushuShukeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.FuyosuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Fuyosu() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoCalc.FuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'Fuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalc.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosuChoseiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyosuChoseiKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'FuyosuChoseiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NChoseiMaeFuyosu() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.ChoseiMaeFuyosuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.ChoseiMaeFuyosuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ChoseiMaeFuyosu() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShoyoCalc.ChoseiMaeFuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalc' にある列 'ChoseiMaeFuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalc.ChoseiMaeFuyosuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosuChoseiNeedKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiNeedKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalc.FuyosuChoseiNeedKbnColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
