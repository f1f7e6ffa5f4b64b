Option Strict Off
Option Explicit On

Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyShotokuKakudaiOutputMeisaiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyShotokuKakudaiOutputMeisaiData = New CNkyShotokuKakudaiOutputMeisaiData()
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
            attribute2.FixedValue = "C_NkyShotokuKakudaiOutputMeisaiDataTable"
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
    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiRow
        Inherits Global.System.Data.DataRow
        
        Private tableC_NkyShotokuKakudaiOutputMeisai As C_NkyShotokuKakudaiOutputMeisaiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyShotokuKakudaiOutputMeisai = CType(Me.Table,C_NkyShotokuKakudaiOutputMeisaiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KanriIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShainCode' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainName() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShainName' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainNameFurigana() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainNameFurigana() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'ShainNameFurigana' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.BirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.BirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'Birthday' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRodoHokenYakushokuKbn() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.RodoHokenYakushokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.RodoHokenYakushokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RodoHokenYakushokuKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.RodoHokenYakushokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'RodoHokenYakushokuKbn' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.RodoHokenYakushokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNyushaYmd() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.NyushaYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NyushaYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.NyushaYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'NyushaYmd' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuYmd() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.TaishokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.TaishokuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'TaishokuYmd' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu1() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu1() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu1' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu2() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu2() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu2' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu3() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu3Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu3Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu3() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu3' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu3Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu4() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu4Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu4Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu4() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu4' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu4Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu5() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu5Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu5Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu5() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu5' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu5Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu6() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu6Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu6Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu6() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu6' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu6Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu7() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu7Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu7Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu7() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu7' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu7Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu8() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu8Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu8Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu8() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu8' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu8Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu9() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu9Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu9Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu9() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu9' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu9Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu10() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu10Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu10Column.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu10() As Decimal
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShotokuKakudaiOutputMeisai' にある列 'KyuyoShikyu10' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu10Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu11() As Object
            Get
                Return Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu11Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShotokuKakudaiOutputMeisai.KyuyoShikyu11Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
