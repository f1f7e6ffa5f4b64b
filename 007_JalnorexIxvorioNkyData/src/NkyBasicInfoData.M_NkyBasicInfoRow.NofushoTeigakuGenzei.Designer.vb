Partial Public Class NkyBasicInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyBasicInfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoNameKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoNameKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNameKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoNameKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoNameKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoNameKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoNameKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoZipcode() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoZipcodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZipcodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoZipcode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoZipcodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoZipcode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZipcodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoZipcodeKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoZipcodeKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZipcodeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoZipcodeKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoZipcodeKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoZipcodeKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZipcodeKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoTel() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoTelColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoTelColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoTel() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoTelColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoTel' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoTelColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoTelKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoTelKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoTelKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoTelKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoTelKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoTelKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoTelKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoInyoDataKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoInyoDataKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoInyoDataKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoInyoDataKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoInyoDataKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoInyoDataKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoInyoDataKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoInyoDataAddressKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoInyoDataAddressKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoInyoDataAddressKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoInyoDataAddressKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoInyoDataAddressKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoInyoDataAddressKbn' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoInyoDataAddressKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoMiseisanGaku() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoMiseisanGaku() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoMiseisanGaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoMiseisanGakuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoMiseisanGakuKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoMiseisanGakuKbn' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoZennenMiseisanGaku() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoZennenMiseisanGakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZennenMiseisanGakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoZennenMiseisanGaku() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.NofushoZennenMiseisanGakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoZennenMiseisanGaku' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZennenMiseisanGakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoColorKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoColorKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoColorKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoColorKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.NofushoColorKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoColorKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoColorKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofushoZeroKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NofushoZeroKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeroKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofushoZeroKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.NofushoZeroKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'NofushoZeroKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NofushoZeroKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastShikyuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.LastShikyuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastShikyuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastShikyuKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.LastShikyuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'LastShikyuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastShikyuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastShikyuTsukiKai() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.LastShikyuTsukiKaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastShikyuTsukiKaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastShikyuTsukiKai() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.LastShikyuTsukiKaiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'LastShikyuTsukiKai' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastShikyuTsukiKaiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastShotokuZeiIkoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastShotokuZeiIkoKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'LastShotokuZeiIkoKbn' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKaniYoshikiKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KaniYoshikiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KaniYoshikiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KaniYoshikiKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.KaniYoshikiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KaniYoshikiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KaniYoshikiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuKakudaiTukinKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShotokuKakudaiTukinKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShotokuKakudaiTukinKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuKakudaiTukinKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ShotokuKakudaiTukinKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShotokuKakudaiTukinKbn' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShotokuKakudaiTukinKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChinAgeKigyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChinAgeKigyoKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ChinAgeKigyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChinAgeKigyoKurikoshiKojoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKurikoshiKojoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKurikoshiKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChinAgeKigyoKurikoshiKojoKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKurikoshiKojoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ChinAgeKigyoKurikoshiKojoKbn' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ChinAgeKigyoKurikoshiKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChinAgeKosodateKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ChinAgeKosodateKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ChinAgeKosodateKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChinAgeKosodateKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ChinAgeKosodateKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ChinAgeKosodateKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ChinAgeKosodateKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTeigakuGenzeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TeigakuGenzeiKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'TeigakuGenzeiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTeigakuGenzeiOutputName() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiOutputNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiOutputNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TeigakuGenzeiOutputName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiOutputNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'TeigakuGenzeiOutputName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TeigakuGenzeiOutputNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBasicInfoYobiFieldBit() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldBitColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
