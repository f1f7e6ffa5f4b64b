Option Strict Off
Option Explicit On

Partial Public Class CmmKomonsakiInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_CmmKomonsakiInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomonsakiInfoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CmmKomonsakiInfoData = New CmmKomonsakiInfoData()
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
            attribute2.FixedValue = "M_CmmKomonsakiInfoDataTable"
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
    Partial Public Class M_CmmKomonsakiInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableM_CmmKomonsakiInfo As M_CmmKomonsakiInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmKomonsakiInfo = CType(Me.Table,M_CmmKomonsakiInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKomonsakiID() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KomonsakiIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KomonsakiIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKomonsakiName() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KomonsakiNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KomonsakiNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHojinKojinKbn() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.HojinKojinKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.HojinKojinKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFukushaKbn() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.FukushaKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.FukushaKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShuseishinkokuKbn() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ShuseishinkokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ShuseishinkokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFukusuJigyoKbn() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.FukusuJigyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.FukusuJigyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NParentKbn() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ParentKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ParentKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NParentNaibuID() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ParentNaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ParentNaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZennenNaibuID() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ZennenNaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ZennenNaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGroupID() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.GroupIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.GroupIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHyojiName() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.HyojiNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.HyojiNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKomonsakiNameFurigana() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KomonsakiNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KomonsakiNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKensakukey() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.KensakukeyColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.KensakukeyColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFromJigyoNendo() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.FromJigyoNendoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.FromJigyoNendoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NToJigyoNendo() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ToJigyoNendoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ToJigyoNendoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYago() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.YagoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.YagoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYagoFurigana() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.YagoFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.YagoFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZipCode() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.ZipCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.ZipCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAddress1() As Global.System.Object
            Get
                Return Me(Me.tableM_CmmKomonsakiInfo.Address1Column.ColumnName)
            End Get
            Set
                Me(Me.tableM_CmmKomonsakiInfo.Address1Column.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
