Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library


Partial Public Class CmmKomonsakiInfoData
    Inherits DataSet

    Partial Public Class M_CmmKomonsakiInfoRow
        Inherits DataRow

        Public Property TantoshaID2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TantoshaID2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TantoshaID2' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaID2Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTantoshaName2() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TantoshaName2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaName2Column.ColumnName) = value
            End Set
        End Property

        Public Property TantoshaName2() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TantoshaName2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TantoshaName2' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaName2Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTantoshaID3() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TantoshaID3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaID3Column.ColumnName) = value
            End Set
        End Property

        Public Property TantoshaID3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TantoshaID3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TantoshaID3' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaID3Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTantoshaName3() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TantoshaName3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaName3Column.ColumnName) = value
            End Set
        End Property

        Public Property TantoshaName3() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TantoshaName3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TantoshaName3' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.TantoshaName3Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanyoStartDate() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KanyoStartDateColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.KanyoStartDateColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanyoStartDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.KanyoStartDateColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KanyoStartDate' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiInfo.KanyoStartDateColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanyoEndDate() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KanyoEndDateColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.KanyoEndDateColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanyoEndDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.KanyoEndDateColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KanyoEndDate' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiInfo.KanyoEndDateColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSetsuritsuDate() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.SetsuritsuDateColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.SetsuritsuDateColumn.ColumnName) = value
            End Set
        End Property

        Public Property SetsuritsuDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.SetsuritsuDateColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'SetsuritsuDate' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiInfo.SetsuritsuDateColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKisu() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KisuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.KisuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kisu() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_CmmKomonsakiInfo.KisuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Kisu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiInfo.KisuColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFromKazeiKikan() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.FromKazeiKikanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.FromKazeiKikanColumn.ColumnName) = value
            End Set
        End Property

        Public Property FromKazeiKikan() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.FromKazeiKikanColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'FromKazeiKikan' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiInfo.FromKazeiKikanColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NToKazeiKikan() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ToKazeiKikanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.ToKazeiKikanColumn.ColumnName) = value
            End Set
        End Property

        Public Property ToKazeiKikan() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiInfo.ToKazeiKikanColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ToKazeiKikan' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiInfo.ToKazeiKikanColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShimebiMonth() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShimebiMonthColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.ShimebiMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShimebiMonth() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_CmmKomonsakiInfo.ShimebiMonthColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShimebiMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiInfo.ShimebiMonthColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShimebiDay() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShimebiDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.ShimebiDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShimebiDay() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_CmmKomonsakiInfo.ShimebiDayColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShimebiDay' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiInfo.ShimebiDayColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJigyoTsukisu() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JigyoTsukisuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.JigyoTsukisuColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoTsukisu() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_CmmKomonsakiInfo.JigyoTsukisuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'JigyoTsukisu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiInfo.JigyoTsukisuColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShihonkin() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShihonkinColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.ShihonkinColumn.ColumnName) = value
            End Set
        End Property

        Public Property Shihonkin() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_CmmKomonsakiInfo.ShihonkinColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Shihonkin' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_CmmKomonsakiInfo.ShihonkinColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShihonTsumitatekin() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShihonTsumitatekinColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.ShihonTsumitatekinColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShihonTsumitatekin() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_CmmKomonsakiInfo.ShihonTsumitatekinColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShihonTsumitatekin' の値は DBNull で" & _
                                                    "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_CmmKomonsakiInfo.ShihonTsumitatekinColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHakkoKabusu() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.HakkoKabusuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.HakkoKabusuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HakkoKabusu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_CmmKomonsakiInfo.HakkoKabusuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'HakkoKabusu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_CmmKomonsakiInfo.HakkoKabusuColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHakkozumiKabusu() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.HakkozumiKabusuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.HakkozumiKabusuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HakkozumiKabusu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableM_CmmKomonsakiInfo.HakkozumiKabusuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'HakkozumiKabusu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_CmmKomonsakiInfo.HakkozumiKabusuColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTodofuken() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TodofukenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property Todofuken() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TodofukenColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Todofuken' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikuchosonName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonNameColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShikuchosonName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonNameColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikuchosonCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonCodeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShikuchosonCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.ShikuchosonCodeColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTeishutsusakiZeimushoCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property TeishutsusakiZeimushoCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoCodeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TeishutsusakiZeimushoCode' の値は DB" & _
                                                    "Null です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTeishutsusakiZeimushoName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property TeishutsusakiZeimushoName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoNameColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'TeishutsusakiZeimushoName' の値は DBNu" & _
                                                    "ll です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.TeishutsusakiZeimushoNameColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NSeiriCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.SeiriCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.SeiriCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property SeiriCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiInfo.SeiriCodeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'SeiriCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiInfo.SeiriCodeColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTodofukenZeiJimushoCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiInfo.TodofukenZeiJimushoCodeColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
