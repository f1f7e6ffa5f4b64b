Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyShahoSanteiData
    Inherits Global.System.Data.DataSet

    Partial Public Class T_NkyShahoSanteiRow
        Inherits Global.System.Data.DataRow

        Public Property ShiharaiKisoNissu2() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoNissu2' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoNissu2Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiKisoNissu2Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoNissu2Kbn' の値は DBNull"& _ 
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu2KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoNissu3() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3Column.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiKisoNissu3() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoNissu3' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKisoNissu3Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiKisoNissu3Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiKisoNissu3Kbn' の値は DBNull"& _ 
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.ShiharaiKisoNissu3KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKinsenShiharai1() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KinsenShiharai1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai1Column.ColumnName) = value
            End Set
        End Property

        Public Property KinsenShiharai1() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.KinsenShiharai1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KinsenShiharai1' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai1Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKinsenShiharai1Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KinsenShiharai1KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai1KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KinsenShiharai1Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.KinsenShiharai1KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KinsenShiharai1Kbn' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai1KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKinsenShiharai2() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KinsenShiharai2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai2Column.ColumnName) = value
            End Set
        End Property

        Public Property KinsenShiharai2() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.KinsenShiharai2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KinsenShiharai2' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai2Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKinsenShiharai2Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KinsenShiharai2KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai2KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KinsenShiharai2Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.KinsenShiharai2KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KinsenShiharai2Kbn' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai2KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKinsenShiharai3() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KinsenShiharai3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai3Column.ColumnName) = value
            End Set
        End Property

        Public Property KinsenShiharai3() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.KinsenShiharai3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KinsenShiharai3' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai3Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKinsenShiharai3Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KinsenShiharai3KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai3KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KinsenShiharai3Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.KinsenShiharai3KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KinsenShiharai3Kbn' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.KinsenShiharai3KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGenbutsuShiharai1() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1Column.ColumnName) = value
            End Set
        End Property

        Public Property GenbutsuShiharai1() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'GenbutsuShiharai1' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGenbutsuShiharai1Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property GenbutsuShiharai1Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'GenbutsuShiharai1Kbn' の値は DBNull"& _ 
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai1KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGenbutsuShiharai2() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2Column.ColumnName) = value
            End Set
        End Property

        Public Property GenbutsuShiharai2() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'GenbutsuShiharai2' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGenbutsuShiharai2Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property GenbutsuShiharai2Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'GenbutsuShiharai2Kbn' の値は DBNull"& _ 
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai2KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGenbutsuShiharai3() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3Column.ColumnName) = value
            End Set
        End Property

        Public Property GenbutsuShiharai3() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'GenbutsuShiharai3' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGenbutsuShiharai3Kbn() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property GenbutsuShiharai3Kbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'GenbutsuShiharai3Kbn' の値は DBNull"& _ 
                            "です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShahoSantei.GenbutsuShiharai3KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiGakuKei1() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei1Column.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiGakuKei1() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiGakuKei1' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei1Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiGakuKei2() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei2Column.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiGakuKei2() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiGakuKei2' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei2Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiGakuKei3() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei3Column.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiGakuKei3() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShiharaiGakuKei3' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.ShiharaiGakuKei3Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikyuGoukei() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShikyuGoukeiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShikyuGoukeiColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuGoukei() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.ShikyuGoukeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShikyuGoukei' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.ShikyuGoukeiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikyuHeikin() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShikyuHeikinColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShikyuHeikinColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuHeikin() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.ShikyuHeikinColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShikyuHeikin' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.ShikyuHeikinColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShuseiHeikin() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShuseiHeikinColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.ShuseiHeikinColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShuseiHeikin() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.ShuseiHeikinColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShuseiHeikin' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.ShuseiHeikinColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKetteiKenpoHoushu() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KetteiKenpoHoushuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShahoSantei.KetteiKenpoHoushuColumn.ColumnName) = value
            End Set
        End Property

        Public Property KetteiKenpoHoushu() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableT_NkyShahoSantei.KetteiKenpoHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'KetteiKenpoHoushu' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShahoSantei.KetteiKenpoHoushuColumn.ColumnName) = value
            End Set
        End Property

    End Class

End Class
