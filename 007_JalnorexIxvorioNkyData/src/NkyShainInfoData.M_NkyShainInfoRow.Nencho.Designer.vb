Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class NkyShainInfoData
    Inherits Global.System.Data.DataSet
    
    Public Partial Class M_NkyShainInfoRow
        Inherits Global.System.Data.DataRow
        
        '''<summary>
        '''この行の TsudoiRiyoshaID 列の値を取得または設定します。
        '''</summary>
        Public Property TsudoiRiyoshaID() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TsudoiRiyoshaID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoCalcKbn 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenchoCalcKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoCalcKbn 列の値を取得または設定します。
        '''</summary>
        Public Property NenchoCalcKbn() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NenchoCalcKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoCalcResultKbn 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenchoCalcResultKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoCalcResultKbn 列の値を取得または設定します。
        '''</summary>
        Public Property NenchoCalcResultKbn() As Boolean
            Get
                Try 
                    Return NBool(Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NenchoCalcResultKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuKaishaName 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenshokuKaishaName() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuKaishaName 列の値を取得または設定します。
        '''</summary>
        Public Property ZenshokuKaishaName() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenshokuKaishaName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuTaishokuYmd 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenshokuTaishokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuTaishokuYmd 列の値を取得または設定します。
        '''</summary>
        Public Property ZenshokuTaishokuYmd() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenshokuTaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuSoshikyugaku 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenshokuSoshikyugaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuSoshikyugaku 列の値を取得または設定します。
        '''</summary>
        Public Property ZenshokuSoshikyugaku() As Decimal
            Get
                Try 
                    Return NDec(Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenshokuSoshikyugaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuShakaiHokenryo 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenshokuShakaiHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuShakaiHokenryo 列の値を取得または設定します。
        '''</summary>
        Public Property ZenshokuShakaiHokenryo() As Decimal
            Get
                Try 
                    Return NDec(Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenshokuShakaiHokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuSanshutsuZeigaku 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZenshokuSanshutsuZeigaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ZenshokuSanshutsuZeigaku 列の値を取得または設定します。
        '''</summary>
        Public Property ZenshokuSanshutsuZeigaku() As Decimal
            Get
                Try 
                    Return NDec(Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenshokuSanshutsuZeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShahoShinkokuKojo 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShahoShinkokuKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShahoShinkokuKojo 列の値を取得または設定します。
        '''</summary>
        Public Property ShahoShinkokuKojo() As Decimal
            Get
                Try 
                    Return NDec(Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShahoShinkokuKojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShahoShokiboShinkokuKojo 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShahoShokiboShinkokuKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShahoShokiboShinkokuKojo 列の値を取得または設定します。
        '''</summary>
        Public Property ShahoShokiboShinkokuKojo() As Decimal
            Get
                Try 
                    Return NDec(Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShahoShokiboShinkokuKojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShahoShokiboKyuyoKojo 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShahoShokiboKyuyoKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShahoShokiboKyuyoKojo 列の値を取得または設定します。
        '''</summary>
        Public Property ShahoShokiboKyuyoKojo() As Decimal
            Get
                Try 
                    Return NDec(Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShahoShokiboKyuyoKojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の KisetsuHiyatoiKbn 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKisetsuHiyatoiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の KisetsuHiyatoiKbn 列の値を取得または設定します。
        '''</summary>
        Public Property KisetsuHiyatoiKbn() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KisetsuHiyatoiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoHaiKojoKbn 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenchoHaiKojoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoHaiKojoKbn 列の値を取得または設定します。
        '''</summary>
        Public Property NenchoHaiKojoKbn() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NenchoHaiKojoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoHaiKojoKbnResult 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenchoHaiKojoKbnResult() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoHaiKojoKbnResult 列の値を取得または設定します。
        '''</summary>
        Public Property NenchoHaiKojoKbnResult() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NenchoHaiKojoKbnResult' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoRendoTaishoKbn 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenchoRendoTaishoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の NenchoRendoTaishoKbn 列の値を取得または設定します。
        '''</summary>
        Public Property NenchoRendoTaishoKbn() As Boolean
            Get
                Try 
                    Return NBool(Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NenchoRendoTaishoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldBit 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainInfoYobiFieldBit() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldBit 列の値を取得または設定します。
        '''</summary>
        Public Property ShainInfoYobiFieldBit() As Boolean
            Get
                Try 
                    Return NBool(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldBit' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldInt 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainInfoYobiFieldInt() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldInt 列の値を取得または設定します。
        '''</summary>
        Public Property ShainInfoYobiFieldInt() As Integer
            Get
                Try 
                    Return NInt(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldInt' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldDecimal 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainInfoYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldDecimal 列の値を取得または設定します。
        '''</summary>
        Public Property ShainInfoYobiFieldDecimal() As Decimal
            Get
                Try 
                    Return NDec(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldDecimal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldChar 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainInfoYobiFieldChar() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldChar 列の値を取得または設定します。
        '''</summary>
        Public Property ShainInfoYobiFieldChar() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldChar' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldVachar 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainInfoYobiFieldVachar() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldVachar 列の値を取得または設定します。
        '''</summary>
        Public Property ShainInfoYobiFieldVachar() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldVachar' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldDatetime 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainInfoYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の ShainInfoYobiFieldDatetime 列の値を取得または設定します。
        '''</summary>
        Public Property ShainInfoYobiFieldDatetime() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldDatetime' の値は DBNull " & _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の RowVersion 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の RowVersion 列の値を取得または設定します。
        '''</summary>
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の LastUpdateUserID 列の値を取得または設定します。
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''この行の LastUpdateUserID 列の値を取得または設定します。
        '''</summary>
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return NStr(Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
