Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyBasicInfoData
    Inherits Global.System.Data.DataSet

    Partial Public Class M_NkyBasicInfoRow
        Inherits Global.System.Data.DataRow

        Public Property YuukyuKanzanJikan() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKanzanJikan' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NYuukyuKanzanJikanKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanKbnColumn.ColumnName) = value
            End Set
        End Property

        '年次換算時間区分単位
        Public Property YuukyuKanzanJikanKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKanzanJikanKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NYuukyuKijunDate() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateColumn.ColumnName) = value
            End Set
        End Property

        '年次基準日
        Public Property YuukyuKijunDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateColumn.ColumnName), Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuKijunDate' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NYuukyuOutputTaishoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuOutputTaishoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.YuukyuOutputTaishoKbnColumn.ColumnName) = value
            End Set
        End Property

        '年次出力対象区分
        Public Property YuukyuOutputTaishoKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.YuukyuOutputTaishoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuOutputTaishoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.YuukyuOutputTaishoKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NYuukyuChutoNyushaDateFrom() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateFromColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateFromColumn.ColumnName) = value
            End Set
        End Property

        '年次中途入社日区分（開始）
        Public Property YuukyuChutoNyushaDateFrom() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateFromColumn.ColumnName), Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuChutoNyushaDateFrom' の値は DBNull です" & _
                            "。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateFromColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NYuukyuChutoNyushaDateTo() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateToColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateToColumn.ColumnName) = value
            End Set
        End Property

        '年次中途入社日区分（終了）
        Public Property YuukyuChutoNyushaDateTo() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateToColumn.ColumnName), Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'YuukyuChutoNyushaDateTo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateToColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGyoseikuCheckKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GyoseikuCheckKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.GyoseikuCheckKbnColumn.ColumnName) = value
            End Set
        End Property

        '行政区チェック区分
        Public Property GyoseikuCheckKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.GyoseikuCheckKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GyoseikuCheckKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyBasicInfo.GyoseikuCheckKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShahoSaishinKaishiYm() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShahoSaishinKaishiYmColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.ShahoSaishinKaishiYmColumn.ColumnName) = value
            End Set
        End Property

        '社保算出開始年月
        Public Property ShahoSaishinKaishiYm() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ShahoSaishinKaishiYmColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShahoSaishinKaishiYm' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.ShahoSaishinKaishiYmColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShahoSaishuJikkouYmd() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShahoSaishuJikkouYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.ShahoSaishuJikkouYmdColumn.ColumnName) = value
            End Set
        End Property

        '社保最終実行年月日
        Public Property ShahoSaishuJikkouYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyBasicInfo.ShahoSaishuJikkouYmdColumn.ColumnName), Global.System.DateTime)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShahoSaishuJikkouYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyBasicInfo.ShahoSaishuJikkouYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NKoyoRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        '雇用料率
        Public Property KoyoRyoritsu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KoyoRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoyoRyoritsuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuKbnColumn.ColumnName) = value
            End Set
        End Property

        '雇用料率区分
        Public Property KoyoRyoritsuKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KoyoRyoritsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NGaisanHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GaisanHokenryoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.GaisanHokenryoColumn.ColumnName) = value
            End Set
        End Property

        '概算保険料
        Public Property GaisanHokenryo() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.GaisanHokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GaisanHokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyBasicInfo.GaisanHokenryoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NKakuteiRousaiRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KakuteiRousaiRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.KakuteiRousaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        '確定労災料率
        Public Property KakuteiRousaiRyoritsu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.KakuteiRousaiRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KakuteiRousaiRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyBasicInfo.KakuteiRousaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKakuteiKoyoRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KakuteiKoyoRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.KakuteiKoyoRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        '確定雇用料率
        Public Property KakuteiKoyoRyoritsu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.KakuteiKoyoRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KakuteiKoyoRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyBasicInfo.KakuteiKoyoRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NGaisanRousaiRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GaisanRousaiRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.GaisanRousaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        '概算労災料率
        Public Property GaisanRousaiRyoritsu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.GaisanRousaiRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GaisanRousaiRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyBasicInfo.GaisanRousaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NGaisanKoyoRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GaisanKoyoRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.GaisanKoyoRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        '概算雇用料率
        Public Property GaisanKoyoRyoritsu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_NkyBasicInfo.GaisanKoyoRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GaisanKoyoRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyBasicInfo.GaisanKoyoRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NAmanoImportFile() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.AmanoImportFileColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.AmanoImportFileColumn.ColumnName) = value
            End Set
        End Property

        'アマノインポートファイル名
        Public Property AmanoImportFile() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.AmanoImportFileColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'AmanoImportFile' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.AmanoImportFileColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NIkoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.IkoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.IkoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property IkoKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.IkoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'IkoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.IkoKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NAllReCalcKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.AllReCalcKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.AllReCalcKbnColumn.ColumnName) = value
            End Set
        End Property

        '全再計算区分
        Public Property AllReCalcKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.AllReCalcKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'AllReCalcKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.AllReCalcKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NMyNumberResetFlg() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.MyNumberResetFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.MyNumberResetFlgColumn.ColumnName) = value
            End Set
        End Property

        'マイナンバー再設定フラグ
        Public Property MyNumberResetFlg() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.MyNumberResetFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'MyNumberResetFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyBasicInfo.MyNumberResetFlgColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NMyNumberRecalcFlg() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.MyNumberRecalcFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.MyNumberRecalcFlgColumn.ColumnName) = value
            End Set
        End Property

        'マイナンバー再計算フラグ
        Public Property MyNumberRecalcFlg() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.MyNumberRecalcFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'MyNumberRecalcFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyBasicInfo.MyNumberRecalcFlgColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NGensenHokokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenHokokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.GensenHokokuKbnColumn.ColumnName) = value
            End Set
        End Property

        '源泉報告区分
        Public Property GensenHokokuKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenHokokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenHokokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.GensenHokokuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NGensenShiharaiKafusokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.GensenShiharaiKafusokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBasicInfo.GensenShiharaiKafusokuKbnColumn.ColumnName) = value
            End Set
        End Property

        '源泉支払過不足区分
        Public Property GensenShiharaiKafusokuKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.GensenShiharaiKafusokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'GensenShiharaiKafusokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.GensenShiharaiKafusokuKbnColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
