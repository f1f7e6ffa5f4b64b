Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyBasicInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyBasicInfoRow
        Inherits Global.System.Data.DataRow
        
        Public Property BasicInfoYobiFieldBit() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldBitColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'BasicInfoYobiFieldBit' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBasicInfoYobiFieldInt() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldIntColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BasicInfoYobiFieldInt() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldIntColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'BasicInfoYobiFieldInt' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBasicInfoYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDecimalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BasicInfoYobiFieldDecimal() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDecimalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'BasicInfoYobiFieldDecimal' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBasicInfoYobiFieldChar() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldCharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BasicInfoYobiFieldChar() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldCharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'BasicInfoYobiFieldChar' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBasicInfoYobiFieldVachar() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldVacharColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BasicInfoYobiFieldVachar() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldVacharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'BasicInfoYobiFieldVachar' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBasicInfoYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDatetimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BasicInfoYobiFieldDatetime() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDatetimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'BasicInfoYobiFieldDatetime' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUpdateVersion() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.UpdateVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.UpdateVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property UpdateVersion() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.UpdateVersionColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'UpdateVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.UpdateVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NVer281Dummy() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.Ver281DummyColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.Ver281DummyColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Ver281Dummy() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.Ver281DummyColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'Ver281Dummy' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.Ver281DummyColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUpdateRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.UpdateRyoritsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.UpdateRyoritsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property UpdateRyoritsu() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.UpdateRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'UpdateRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.UpdateRyoritsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoDefaultMessageFlg() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KenpoDefaultMessageFlgColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KenpoDefaultMessageFlgColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoDefaultMessageFlg() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.KenpoDefaultMessageFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KenpoDefaultMessageFlg' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KenpoDefaultMessageFlgColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyBasicInfo.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CDate(Me(Me.tableM_NkyBasicInfo.LastUpdateTimeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.EndYmdColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyBasicInfo.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShainKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainKbnNull()
            Me(Me.tableM_NkyBasicInfo.ShainKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainHyojiJunKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShainHyojiJunKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainHyojiJunKbnNull()
            Me(Me.tableM_NkyBasicInfo.ShainHyojiJunKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMeisaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.MeisaiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMeisaiKbnNull()
            Me(Me.tableM_NkyBasicInfo.MeisaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJikanKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.JikanKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJikanKbnNull()
            Me(Me.tableM_NkyBasicInfo.JikanKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJyuminzeiCodeAutoSetKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.JyuminzeiCodeAutoSetKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJyuminzeiCodeAutoSetKbnNull()
            Me(Me.tableM_NkyBasicInfo.JyuminzeiCodeAutoSetKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoShimebiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.KyuyoShimebiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoShimebiNull()
            Me(Me.tableM_NkyBasicInfo.KyuyoShimebiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoShiharaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.KyuyoShiharaiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoShiharaiKbnNull()
            Me(Me.tableM_NkyBasicInfo.KyuyoShiharaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoShiharaibiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.KyuyoShiharaibiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoShiharaibiNull()
            Me(Me.tableM_NkyBasicInfo.KyuyoShiharaibiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHokenChoshuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.HokenChoshuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHokenChoshuKbnNull()
            Me(Me.tableM_NkyBasicInfo.HokenChoshuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTokuteiTekiyoJigyoshoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.TokuteiTekiyoJigyoshoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTokuteiTekiyoJigyoshoKbnNull()
            Me(Me.tableM_NkyBasicInfo.TokuteiTekiyoJigyoshoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJyuminzeiChoshuStartKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.JyuminzeiChoshuStartKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJyuminzeiChoshuStartKbnNull()
            Me(Me.tableM_NkyBasicInfo.JyuminzeiChoshuStartKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShikyuHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShikyuHasuShoriColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShikyuHasuShoriNull()
            Me(Me.tableM_NkyBasicInfo.ShikyuHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKojoHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.KojoHasuShoriColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKojoHasuShoriNull()
            Me(Me.tableM_NkyBasicInfo.KojoHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoKiteiKaisuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShoyoKiteiKaisuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoKiteiKaisuNull()
            Me(Me.tableM_NkyBasicInfo.ShoyoKiteiKaisuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoShahoChoshuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShoyoShahoChoshuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoShahoChoshuKbnNull()
            Me(Me.tableM_NkyBasicInfo.ShoyoShahoChoshuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoKikanTsukisuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShoyoKikanTsukisuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoKikanTsukisuNull()
            Me(Me.tableM_NkyBasicInfo.ShoyoKikanTsukisuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCalenderInputKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.CalenderInputKbnColumn.ColumnName)
        End Function
        
    End Class
    
End Class
