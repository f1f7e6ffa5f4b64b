Option Strict Off
Option Explicit On

Partial Public Class NkyBasicInfoData
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class M_NkyBasicInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyBasicInfoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyBasicInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyBasicInfoRowDeleted(Me, New M_NkyBasicInfoRowChangeEvent(CType(e.Row,M_NkyBasicInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyBasicInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyBasicInfoRowDeleting(Me, New M_NkyBasicInfoRowChangeEvent(CType(e.Row,M_NkyBasicInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveM_NkyBasicInfoRow(ByVal row As M_NkyBasicInfoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyBasicInfoData = New NkyBasicInfoData()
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
            attribute2.FixedValue = "M_NkyBasicInfoDataTable"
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
    Partial Public Class M_NkyBasicInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableM_NkyBasicInfo As M_NkyBasicInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyBasicInfo = CType(Me.Table,M_NkyBasicInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.StartYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.StartYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.EndYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.EndYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShainKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShainKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainHyojiJunKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShainHyojiJunKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShainHyojiJunKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMeisaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.MeisaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.MeisaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJikanKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.JikanKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JikanKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJyuminzeiCodeAutoSetKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.JyuminzeiCodeAutoSetKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JyuminzeiCodeAutoSetKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShimebi() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KyuyoShimebiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KyuyoShimebiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShiharaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KyuyoShiharaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KyuyoShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShiharaibi() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KyuyoShiharaibiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KyuyoShiharaibiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHokenChoshuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.HokenChoshuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.HokenChoshuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTokuteiTekiyoJigyoshoKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.TokuteiTekiyoJigyoshoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.TokuteiTekiyoJigyoshoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJyuminzeiChoshuStartKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.JyuminzeiChoshuStartKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.JyuminzeiChoshuStartKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikyuHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShikyuHasuShoriColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKojoHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.KojoHasuShoriColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoKiteiKaisu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShoyoKiteiKaisuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShoyoKiteiKaisuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShahoChoshuKbn() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShoyoShahoChoshuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShoyoShahoChoshuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoKikanTsukisu() As Object
            Get
                Return Me(Me.tableM_NkyBasicInfo.ShoyoKikanTsukisuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBasicInfo.ShoyoKikanTsukisuColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
