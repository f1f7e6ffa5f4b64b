Option Strict Off
Option Explicit On

Partial Public Class NkyBasicInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyBasicInfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenOutputJunKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenOutputJunKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenOutputJunKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenOutputJunKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenOutputJunKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenOutputJunKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenOutputJunKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenJukyushaNumberKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenJukyushaNumberKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenJukyushaNumberKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenJukyushaNumberKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenJukyushaNumberKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenJukyushaNumberKbn' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenJukyushaNumberKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenMuShikyuOutputKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenMuShikyuOutputKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenMuShikyuOutputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenMuShikyuOutputKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenMuShikyuOutputKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenMuShikyuOutputKbn' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenMuShikyuOutputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenFuyoKomokuOutputKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenFuyoKomokuOutputKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenFuyoKomokuOutputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenFuyoKomokuOutputKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenFuyoKomokuOutputKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenFuyoKomokuOutputKbn' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenFuyoKomokuOutputKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenNameInyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenNameInyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenNameInyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenNameInyoKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenNameInyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenNameInyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenNameInyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenAddressInyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenAddressInyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenAddressInyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenAddressInyoKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenAddressInyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenAddressInyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.GensenAddressInyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoEntryMonth() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoEntryMonthColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryMonthColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoEntryMonth() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.NofushoEntryMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoEntryMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryMonthColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoEntryKikan() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoEntryKikanColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryKikanColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoEntryKikan() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoEntryKikanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoEntryKikan' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryKikanColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoEntryFromMonth() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoEntryFromMonthColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryFromMonthColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoEntryFromMonth() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.NofushoEntryFromMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoEntryFromMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryFromMonthColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoEntryToMonth() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoEntryToMonthColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryToMonthColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoEntryToMonth() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.NofushoEntryToMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoEntryToMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoEntryToMonthColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoZeimushoName() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoZeimushoName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoZeimushoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoZeimushoNameKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoZeimushoNameKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoZeimushoNameKbn' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoZeimushoNumber() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNumberColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNumberColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoZeimushoNumber() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNumberColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoZeimushoNumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNumberColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoNumber() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoNumberColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoNumber() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoNumberColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoNumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoNumberKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoNumberKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoNumberKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoNumberKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoNumberKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoNumberMaitsuki() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoNumberMaitsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberMaitsukiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoNumberMaitsuki() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.NofushoNumberMaitsukiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoNumberMaitsuki' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberMaitsukiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoNumberTokurei() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoNumberTokureiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberTokureiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoNumberTokurei() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.NofushoNumberTokureiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoNumberTokurei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNumberTokureiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoAddress1() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoAddress1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoAddress1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoAddress1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoAddress1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoAddress1Kbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoAddress1KbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress1KbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoAddress1Kbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoAddress1KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoAddress1Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress1KbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoAddress2() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoAddress2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoAddress2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoAddress2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoAddress2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoAddress2Kbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoAddress2KbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress2KbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoAddress2Kbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoAddress2KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoAddress2Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoAddress2KbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoName() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNameColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
