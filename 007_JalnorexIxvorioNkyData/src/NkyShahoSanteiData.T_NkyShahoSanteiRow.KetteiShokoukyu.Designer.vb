Partial Public Class NkyShahoSanteiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShahoSanteiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKetteiKounenHoushu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KetteiKounenHoushuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KetteiKounenHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KetteiKounenHoushu() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.KetteiKounenHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KetteiKounenHoushu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KetteiKounenHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKetteiKenpoToukyu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KetteiKenpoToukyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KetteiKenpoToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KetteiKenpoToukyu() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.KetteiKenpoToukyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KetteiKenpoToukyu' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KetteiKenpoToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKetteiKounenToukyu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KetteiKounenToukyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KetteiKounenToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KetteiKounenToukyu() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.KetteiKounenToukyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KetteiKounenToukyu' の値は DBNull"& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KetteiKounenToukyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoToukyuSa() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KenpoToukyuSaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KenpoToukyuSaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoToukyuSa() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.KenpoToukyuSaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KenpoToukyuSa' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KenpoToukyuSaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKounenToukyuSa() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KounenToukyuSaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KounenToukyuSaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KounenToukyuSa() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.KounenToukyuSaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KounenToukyuSa' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KounenToukyuSaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSokyuShiharai() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.SokyuShiharaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SokyuShiharaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SokyuShiharai() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.SokyuShiharaiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'SokyuShiharai' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SokyuShiharaiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShokoukyuKbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShokoukyuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShokoukyuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShokoukyuKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.ShokoukyuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShokoukyuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShokoukyuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShokoukyuSa() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShokoukyuSaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShokoukyuSaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShokoukyuSa() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.ShokoukyuSaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShokoukyuSa' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShokoukyuSaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShokoukyuYm() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShokoukyuYmColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShokoukyuYmColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShokoukyuYm() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.ShokoukyuYmColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShokoukyuYm' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShokoukyuYmColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRiyu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.RiyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.RiyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Riyu() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.RiyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'Riyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.RiyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoteikyuHendouKbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoteikyuHendouKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KoteikyuHendouKbn' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoteikyuHendouKbnChangeKbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnChangeKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnChangeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoteikyuHendouKbnChangeKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnChangeKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KoteikyuHendouKbnChangeKbn' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KoteikyuHendouKbnChangeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyShahoSantei.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'RowVersion' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyShahoSantei.LastUpdateTimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NIntKenpoCode() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.IntKenpoCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.IntKenpoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property IntKenpoCode() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.IntKenpoCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'IntKenpoCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.IntKenpoCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiTaishogetsu() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.SanteiTaishogetsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'SanteiTaishogetsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SanteiTaishogetsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiKijitsu() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.SanteiKijitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'SanteiKijitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SanteiKijitsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Chohyo() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.ChohyoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'Chohyo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ChohyoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoChohyo() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShahoSantei.FuyoChohyoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'FuyoChohyo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.FuyoChohyoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTekiyoKaishiYmNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.TekiyoKaishiYmColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTekiyoKaishiYmNull()
            Me(Me.tableT_NkyShahoSantei.TekiyoKaishiYmColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.ShainCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainCodeNull()
            Me(Me.tableT_NkyShahoSantei.ShainCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.ShainNameColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainNameNull()
            Me(Me.tableT_NkyShahoSantei.ShainNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJigyoshoCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.JigyoshoCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJigyoshoCodeNull()
            Me(Me.tableT_NkyShahoSantei.JigyoshoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJigyoshoNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.JigyoshoNameColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJigyoshoNameNull()
            Me(Me.tableT_NkyShahoSantei.JigyoshoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBukaCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.BukaCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBukaCodeNull()
            Me(Me.tableT_NkyShahoSantei.BukaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBukaNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.BukaNameColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBukaNameNull()
            Me(Me.tableT_NkyShahoSantei.BukaNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKenpoCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.KenpoCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKenpoCodeNull()
            Me(Me.tableT_NkyShahoSantei.KenpoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.BirthdayColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBirthdayNull()
            Me(Me.tableT_NkyShahoSantei.BirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSanteiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.SanteiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSanteiKbnNull()
            Me(Me.tableT_NkyShahoSantei.SanteiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShahoShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.ShahoShubetsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShahoShubetsuNull()
            Me(Me.tableT_NkyShahoSantei.ShahoShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHokenshaSanteiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.HokenshaSanteiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHokenshaSanteiKbnNull()
            Me(Me.tableT_NkyShahoSantei.HokenshaSanteiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKenpoToukyuKekkaNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShahoSantei.KenpoToukyuKekkaColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKenpoToukyuKekkaNull()
            Me(Me.tableT_NkyShahoSantei.KenpoToukyuKekkaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
