Option Strict Off
Option Explicit On

Partial Public Class CmmKomonsakiInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_CmmKomonsakiInfoRow
        Inherits Global.System.Data.DataRow
        
        Public Property Address1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.Address1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Address1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Address1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAddress2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.Address2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Address2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property Address2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.Address2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Address2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Address2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAddressFurigana1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property AddressFurigana1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'AddressFurigana1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAddressFurigana2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property AddressFurigana2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'AddressFurigana2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.AddressFurigana2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTel1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.Tel1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Tel1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property Tel1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.Tel1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Tel1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Tel1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTel2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.Tel2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Tel2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property Tel2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.Tel2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Tel2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Tel2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFax() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.FaxColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.FaxColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Fax() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.FaxColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Fax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.FaxColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaNameFurigana() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaNameFurigana() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaNameFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaZipCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaZipCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaZipCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaZipCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaZipCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaZipCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaZipCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaAddress1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaAddress1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaAddress1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaAddress2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaAddress2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaAddress2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddress2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaAddressFurigana1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaAddressFurigana1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaAddressFurigana1' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaAddressFurigana2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaAddressFurigana2() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaAddressFurigana2' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaAddressFurigana2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaTel() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaTelColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaTelColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaTel() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaTelColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaTel' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaTelColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDaihyoshaKeitaiTel() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaKeitaiTelColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaKeitaiTelColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property DaihyoshaKeitaiTel() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaKeitaiTelColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'DaihyoshaKeitaiTel' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.DaihyoshaKeitaiTelColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJigyoShumoku() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoShumokuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoShumokuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JigyoShumoku() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.JigyoShumokuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoShumoku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JigyoShumokuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHomePageAddress() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.HomePageAddressColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.HomePageAddressColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HomePageAddress() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.HomePageAddressColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'HomePageAddress' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.HomePageAddressColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMailAddress() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.MailAddressColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.MailAddressColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property MailAddress() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.MailAddressColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'MailAddress' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.MailAddressColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanyoZeirishi() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanyoZeirishi() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KanyoZeirishi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanyoZeirishiTel() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiTelColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiTelColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanyoZeirishiTel() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiTelColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KanyoZeirishiTel' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KanyoZeirishiTelColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTantoshaID1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TantoshaID1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaID1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TantoshaID1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TantoshaID1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TantoshaID1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaID1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTantoshaName1() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TantoshaName1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaName1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property TantoshaName1() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TantoshaName1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TantoshaName1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaName1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTantoshaID2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TantoshaID2Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaID2Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
