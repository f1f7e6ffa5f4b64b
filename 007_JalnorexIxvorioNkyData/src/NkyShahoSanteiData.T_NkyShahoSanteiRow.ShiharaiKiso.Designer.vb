Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyShahoSanteiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShahoSanteiRow
        Inherits Global.System.Data.DataRow
        
        Public Property ShainName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.ShainNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShainName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JigyoshoCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoshoCode() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.JigyoshoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'JigyoshoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoshoName() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JigyoshoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoshoName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.JigyoshoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'JigyoshoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.BukaCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.BukaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'BukaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaName() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.BukaNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.BukaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'BukaName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoCode() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KenpoCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KenpoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.KenpoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KenpoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KenpoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.BirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Try
                    Return CDate(Me(Me.tableT_NkyShahoSantei.BirthdayColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.SanteiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SanteiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiKbn() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.SanteiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'SanteiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SanteiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShahoShubetsu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShahoShubetsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShahoShubetsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShahoShubetsu() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.ShahoShubetsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShahoShubetsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShahoShubetsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHokenshaSanteiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.HokenshaSanteiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.HokenshaSanteiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HokenshaSanteiKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.HokenshaSanteiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'HokenshaSanteiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.HokenshaSanteiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoToukyuKekka() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KenpoToukyuKekkaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KenpoToukyuKekkaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoToukyuKekka() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.KenpoToukyuKekkaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KenpoToukyuKekka' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KenpoToukyuKekkaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKounenToukyuKekka() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KounenToukyuKekkaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KounenToukyuKekkaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KounenToukyuKekka() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.KounenToukyuKekkaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KounenToukyuKekka' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KounenToukyuKekkaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSaiSanteiTaishoKbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.SaiSanteiTaishoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SaiSanteiTaishoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SaiSanteiTaishoKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.SaiSanteiTaishoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'SaiSanteiTaishoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SaiSanteiTaishoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJyuzenKaiteiTsuki() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JyuzenKaiteiTsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKaiteiTsukiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JyuzenKaiteiTsuki() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.JyuzenKaiteiTsukiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'JyuzenKaiteiTsuki' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKaiteiTsukiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJyuzenKenpoHoushu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JyuzenKenpoHoushuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKenpoHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JyuzenKenpoHoushu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.JyuzenKenpoHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'JyuzenKenpoHoushu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKenpoHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJyuzenKounenHoushu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JyuzenKounenHoushuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKounenHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JyuzenKounenHoushu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.JyuzenKounenHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'JyuzenKounenHoushu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKounenHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJyuzenKenpoToukyu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JyuzenKenpoToukyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKenpoToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JyuzenKenpoToukyu() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.JyuzenKenpoToukyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'JyuzenKenpoToukyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKenpoToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJyuzenKounenToukyu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JyuzenKounenToukyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKounenToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JyuzenKounenToukyu() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.JyuzenKounenToukyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'JyuzenKounenToukyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JyuzenKounenToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoTsuki1() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki1Column.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKisoTsuki1() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoTsuki1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoTsuki2() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki2Column.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKisoTsuki2() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoTsuki2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoTsuki3() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki3Column.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKisoTsuki3() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoTsuki3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoTsuki3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoNissu1() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1Column.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKisoNissu1() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoNissu1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoNissu1Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1KbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1KbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKisoNissu1Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoNissu1Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu1KbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoNissu2() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2Column.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
