Option Strict Off
Option Explicit On

Partial Public Class NkyGensenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyGensenRow
        Inherits Global.System.Data.DataRow
        
        Public Property KokuminNenkinHokenryo() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.KokuminNenkinHokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KokuminNenkinHokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KokuminNenkinHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuChokiSongaiHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KyuChokiSongaiHokenryoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KyuChokiSongaiHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuChokiSongaiHokenryo() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyGensen.KyuChokiSongaiHokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KyuChokiSongaiHokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KyuChokiSongaiHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMiseinenKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.MiseinenKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.MiseinenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property MiseinenKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.MiseinenKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'MiseinenKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.MiseinenKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NForeignKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ForeignKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ForeignKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ForeignKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.ForeignKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ForeignKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ForeignKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiboTaishokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShiboTaishokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiboTaishokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiboTaishokuKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.ShiboTaishokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShiboTaishokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiboTaishokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSaigaishaKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.SaigaishaKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.SaigaishaKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SaigaishaKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.SaigaishaKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'SaigaishaKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.SaigaishaKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShushokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShushokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShushokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShushokuKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.ShushokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShushokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShushokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.TaishokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.TaishokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.TaishokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'TaishokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.TaishokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShushokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShushokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShushokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShushokuYmd() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyGensen.ShushokuYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShushokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShushokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyGensen.TaishokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuYmd() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyGensen.TaishokuYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'TaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NPrtGakuseiKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.PrtGakuseiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.PrtGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property PrtGakuseiKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyGensen.PrtGakuseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'PrtGakuseiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.PrtGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NPrtKafuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.PrtKafuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.PrtKafuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property PrtKafuKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.PrtKafuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'PrtKafuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.PrtKafuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyGensen.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyGensen.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyGensen.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyGensen.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyGensen.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyGensen.LastUpdateTimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShubetsuOverNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShubetsuOverColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShubetsuOverNull()
            Me(Me.tableM_NkyGensen.ShubetsuOverColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShubetsuUnderNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShubetsuUnderColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShubetsuUnderNull()
            Me(Me.tableM_NkyGensen.ShubetsuUnderColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShiharaiKingakuUchiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShiharaiKingakuUchiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShiharaiKingakuUchiNull()
            Me(Me.tableM_NkyGensen.ShiharaiKingakuUchiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShiharaiKingakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShiharaiKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShiharaiKingakuNull()
            Me(Me.tableM_NkyGensen.ShiharaiKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShiharaiKingakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShiharaiKingakuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShiharaiKingakuKbnNull()
            Me(Me.tableM_NkyGensen.ShiharaiKingakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShotokuKojogoKingakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShotokuKojogoKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShotokuKojogoKingakuNull()
            Me(Me.tableM_NkyGensen.ShotokuKojogoKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShotokuKojoTotalNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShotokuKojoTotalColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShotokuKojoTotalNull()
            Me(Me.tableM_NkyGensen.ShotokuKojoTotalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGensenChoshuZeiUchiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.GensenChoshuZeiUchiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGensenChoshuZeiUchiNull()
            Me(Me.tableM_NkyGensen.GensenChoshuZeiUchiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSanshutsuShotokuzeigakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.SanshutsuShotokuzeigakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSanshutsuShotokuzeigakuNull()
            Me(Me.tableM_NkyGensen.SanshutsuShotokuzeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNenchoNenzeigakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.NenchoNenzeigakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNenchoNenzeigakuNull()
            Me(Me.tableM_NkyGensen.NenchoNenzeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGensenChoshuZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.GensenChoshuZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGensenChoshuZeiNull()
            Me(Me.tableM_NkyGensen.GensenChoshuZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeigakuTotalNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ZeigakuTotalColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeigakuTotalNull()
            Me(Me.tableM_NkyGensen.ZeigakuTotalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSashihikiKafusokugakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.SashihikiKafusokugakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSashihikiKafusokugakuNull()
            Me(Me.tableM_NkyGensen.SashihikiKafusokugakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKojoTaishoHaigushaUmuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.KojoTaishoHaigushaUmuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKojoTaishoHaigushaUmuNull()
            Me(Me.tableM_NkyGensen.KojoTaishoHaigushaUmuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiTokubetsuKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.HaiTokubetsuKojoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiTokubetsuKojoNull()
            Me(Me.tableM_NkyGensen.HaiTokubetsuKojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoTokuteiSuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.FuyoTokuteiSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoTokuteiSuNull()
            Me(Me.tableM_NkyGensen.FuyoTokuteiSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
