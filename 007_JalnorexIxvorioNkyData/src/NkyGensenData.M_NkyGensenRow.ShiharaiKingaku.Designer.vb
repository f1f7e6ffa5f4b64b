Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyGensenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyGensenDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyGensenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyGensenData = New NkyGensenData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "M_NkyGensenDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class M_NkyGensenRow
        Inherits Global.System.Data.DataRow
        
        Private tableM_NkyGensen As M_NkyGensenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyGensen = CType(Me.Table,M_NkyGensenDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyGensen.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyGensen.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyGensen.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyGensen.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyGensen.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyGensen.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyGensen.KanriIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyGensen.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShubetsuOver() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShubetsuOverColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShubetsuOverColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShubetsuOver() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyGensen.ShubetsuOverColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShubetsuOver' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShubetsuOverColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShubetsuUnder() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShubetsuUnderColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShubetsuUnderColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShubetsuUnder() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyGensen.ShubetsuUnderColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShubetsuUnder' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShubetsuUnderColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKingakuUchi() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShiharaiKingakuUchiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiharaiKingakuUchiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKingakuUchi() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.ShiharaiKingakuUchiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShiharaiKingakuUchi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiharaiKingakuUchiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKingaku() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShiharaiKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiharaiKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.ShiharaiKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShiharaiKingaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiharaiKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShiharaiKingakuKbn() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShiharaiKingakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiharaiKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShiharaiKingakuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyGensen.ShiharaiKingakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShiharaiKingakuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShiharaiKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuKojogoKingaku() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShotokuKojogoKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShotokuKojogoKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuKojogoKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.ShotokuKojogoKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShotokuKojogoKingaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShotokuKojogoKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuKojoTotal() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ShotokuKojoTotalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShotokuKojoTotalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuKojoTotal() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.ShotokuKojoTotalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ShotokuKojoTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ShotokuKojoTotalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenChoshuZeiUchi() As Object
            Get
                Return Me(Me.tableM_NkyGensen.GensenChoshuZeiUchiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.GensenChoshuZeiUchiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenChoshuZeiUchi() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.GensenChoshuZeiUchiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'GensenChoshuZeiUchi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.GensenChoshuZeiUchiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanshutsuShotokuzeigaku() As Object
            Get
                Return Me(Me.tableM_NkyGensen.SanshutsuShotokuzeigakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.SanshutsuShotokuzeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanshutsuShotokuzeigaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.SanshutsuShotokuzeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'SanshutsuShotokuzeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.SanshutsuShotokuzeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNenchoNenzeigaku() As Object
            Get
                Return Me(Me.tableM_NkyGensen.NenchoNenzeigakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.NenchoNenzeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NenchoNenzeigaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.NenchoNenzeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'NenchoNenzeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.NenchoNenzeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGensenChoshuZei() As Object
            Get
                Return Me(Me.tableM_NkyGensen.GensenChoshuZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.GensenChoshuZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property GensenChoshuZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.GensenChoshuZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'GensenChoshuZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.GensenChoshuZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeigakuTotal() As Object
            Get
                Return Me(Me.tableM_NkyGensen.ZeigakuTotalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.ZeigakuTotalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeigakuTotal() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.ZeigakuTotalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'ZeigakuTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.ZeigakuTotalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSashihikiKafusokugaku() As Object
            Get
                Return Me(Me.tableM_NkyGensen.SashihikiKafusokugakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.SashihikiKafusokugakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SashihikiKafusokugaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.SashihikiKafusokugakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'SashihikiKafusokugaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.SashihikiKafusokugakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoTaishoHaigushaUmu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.KojoTaishoHaigushaUmuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.KojoTaishoHaigushaUmuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KojoTaishoHaigushaUmu() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyGensen.KojoTaishoHaigushaUmuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'KojoTaishoHaigushaUmu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.KojoTaishoHaigushaUmuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiTokubetsuKojo() As Object
            Get
                Return Me(Me.tableM_NkyGensen.HaiTokubetsuKojoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiTokubetsuKojoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiTokubetsuKojo() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyGensen.HaiTokubetsuKojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'HaiTokubetsuKojo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.HaiTokubetsuKojoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoTokuteiSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.FuyoTokuteiSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoTokuteiSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoTokuteiSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.FuyoTokuteiSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'FuyoTokuteiSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoTokuteiSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoTokuteiSuJu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.FuyoTokuteiSuJuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoTokuteiSuJuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoTokuteiSuJu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.FuyoTokuteiSuJuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'FuyoTokuteiSuJu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoTokuteiSuJuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRojinSuUchi() As Object
            Get
                Return Me(Me.tableM_NkyGensen.FuyoRojinSuUchiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoRojinSuUchiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRojinSuUchi() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyGensen.FuyoRojinSuUchiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyGensen' にある列 'FuyoRojinSuUchi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoRojinSuUchiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRojinSu() As Object
            Get
                Return Me(Me.tableM_NkyGensen.FuyoRojinSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyGensen.FuyoRojinSuColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
