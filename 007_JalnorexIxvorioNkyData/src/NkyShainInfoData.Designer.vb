Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyShainInfoData
    Inherits Global.System.Data.DataSet

    Partial Public Class M_NkyShainInfoRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainInfo As M_NkyShainInfoDataTable

        Public Property Tel() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'Tel' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        Public Property JigyoshoCode() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'JigyoshoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        Public Property BukaCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'BukaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        Public Property KoyouKbnID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KoyouKbnID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikyuKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property
        Public Property ShikyuKbnID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShikyuKbnID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShiharaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property ShiharaiKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShiharaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShortTimeWorkKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property ShortTimeWorkKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShortTimeWorkKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNyushaYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property
        Public Property NyushaYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NyushaYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTaishokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        Public Property TaishokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyushokuStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName) = value
            End Set
        End Property
        Public Property KyushokuStartYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KyushokuStartYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKyushokuEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName) = value
            End Set
        End Property
        Public Property KyushokuEndYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KyushokuEndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShainStatus() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName) = value
            End Set
        End Property
        Public Property ShainStatus() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainStatus' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NBiko() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName) = value
            End Set
        End Property
        Public Property Biko() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'Biko' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHonShogaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property HonShogaiKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'HonShogaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHonKafuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property HonKafuKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'HonKafuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHonGakuseiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property HonGakuseiKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'HonGakuseiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKounaiinKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property KounaiinKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KounaiinKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NZeigakuhyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property ZeigakuhyoKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZeigakuhyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsukinhiKeisanKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property TsukinhiKeisanKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TsukinhiKeisanKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsukinhi() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName) = value
            End Set
        End Property
        Public Property Tsukinhi() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'Tsukinhi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsukinhiKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property
        Public Property TsukinhiKoumokuKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TsukinhiKoumokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsukinhiKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property
        Public Property TsukinhiKoumokuID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TsukinhiKoumokuID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsukinhiJyogen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property
        Public Property TsukinhiJyogen() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TsukinhiJyogen' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKotsuTsukinhi() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName) = value
            End Set
        End Property
        Public Property KotsuTsukinhi() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KotsuTsukinhi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
