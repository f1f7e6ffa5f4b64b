Option Strict Off
Option Explicit On

Partial Public Class NkyShainHokenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyShainHokenDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainHokenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKenpoShutokuYmd = New Global.System.Data.DataColumn("KenpoShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoShutokuYmd)
            Me.columnKenpoSoshitsuYmd = New Global.System.Data.DataColumn("KenpoSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoSoshitsuYmd)
            Me.columnKenpoCode = New Global.System.Data.DataColumn("KenpoCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoCode)
            Me.columnKaigoShutokuYmd = New Global.System.Data.DataColumn("KaigoShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaigoShutokuYmd)
            Me.columnKaigoSoshitsuYmd = New Global.System.Data.DataColumn("KaigoSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaigoSoshitsuYmd)
            Me.columnKounenShutokuYmd = New Global.System.Data.DataColumn("KounenShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenShutokuYmd)
            Me.columnKounenSoshitsuYmd = New Global.System.Data.DataColumn("KounenSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenSoshitsuYmd)
            Me.columnKounenCode1 = New Global.System.Data.DataColumn("KounenCode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenCode1)
            Me.columnKounenCode2 = New Global.System.Data.DataColumn("KounenCode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenCode2)
            Me.columnKikinShutokuYmd = New Global.System.Data.DataColumn("KikinShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinShutokuYmd)
            Me.columnKikinSoshitsuYmd = New Global.System.Data.DataColumn("KikinSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinSoshitsuYmd)
            Me.columnKikinKanyushaCode = New Global.System.Data.DataColumn("KikinKanyushaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinKanyushaCode)
            Me.columnKoyouShutokuYmd = New Global.System.Data.DataColumn("KoyouShutokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouShutokuYmd)
            Me.columnKoyouSoshitsuYmd = New Global.System.Data.DataColumn("KoyouSoshitsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouSoshitsuYmd)
            Me.columnKoyouHihokenshaCode1 = New Global.System.Data.DataColumn("KoyouHihokenshaCode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouHihokenshaCode1)
            Me.columnKoyouHihokenshaCode2 = New Global.System.Data.DataColumn("KoyouHihokenshaCode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouHihokenshaCode2)
            Me.columnKoyouHihokenshaCode3 = New Global.System.Data.DataColumn("KoyouHihokenshaCode3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouHihokenshaCode3)
            Me.columnYakushokuKbn = New Global.System.Data.DataColumn("YakushokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuKbn)
            Me.columnRousaiTaishoshaKbn = New Global.System.Data.DataColumn("RousaiTaishoshaKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRousaiTaishoshaKbn)
            Me.columnShutokuAge70 = New Global.System.Data.DataColumn("ShutokuAge70", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutokuAge70)
            Me.columnShutokuMoreThanTwo = New Global.System.Data.DataColumn("ShutokuMoreThanTwo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutokuMoreThanTwo)
            Me.columnShutokuKeizoku = New Global.System.Data.DataColumn("ShutokuKeizoku", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutokuKeizoku)
            Me.columnShutokuSonota = New Global.System.Data.DataColumn("ShutokuSonota", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutokuSonota)
            Me.columnShutokuSonotaComment = New Global.System.Data.DataColumn("ShutokuSonotaComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutokuSonotaComment)
            Me.columnShutokuAddress = New Global.System.Data.DataColumn("ShutokuAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutokuAddress)
            Me.columnShutokuAddressComment = New Global.System.Data.DataColumn("ShutokuAddressComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutokuAddressComment)
            Me.columnSoshitsuTaishoku = New Global.System.Data.DataColumn("SoshitsuTaishoku", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuTaishoku)
            Me.columnSoshitsuTaishokuDate = New Global.System.Data.DataColumn("SoshitsuTaishokuDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuTaishokuDate)
            Me.columnSoshitsuShibo = New Global.System.Data.DataColumn("SoshitsuShibo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuShibo)
            Me.columnSoshitsuShiboDate = New Global.System.Data.DataColumn("SoshitsuShiboDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuShiboDate)
            Me.columnSoshitsuAge75 = New Global.System.Data.DataColumn("SoshitsuAge75", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuAge75)
            Me.columnSoshitsuShogai = New Global.System.Data.DataColumn("SoshitsuShogai", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuShogai)
            Me.columnSoshitsuShakaiHosho = New Global.System.Data.DataColumn("SoshitsuShakaiHosho", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuShakaiHosho)
            Me.columnSoshitsuMoreThanTwo = New Global.System.Data.DataColumn("SoshitsuMoreThanTwo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuMoreThanTwo)
            Me.columnSoshitsuKeizoku = New Global.System.Data.DataColumn("SoshitsuKeizoku", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuKeizoku)
            Me.columnSoshitsuSonota = New Global.System.Data.DataColumn("SoshitsuSonota", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuSonota)
            Me.columnSoshitsuSonotaComment = New Global.System.Data.DataColumn("SoshitsuSonotaComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuSonotaComment)
            Me.columnSoshitsuKaishuTempu = New Global.System.Data.DataColumn("SoshitsuKaishuTempu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuKaishuTempu)
            Me.columnSoshitsuKaishuFuno = New Global.System.Data.DataColumn("SoshitsuKaishuFuno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuKaishuFuno)
            Me.columnSoshitsuKaishuMesshitsu = New Global.System.Data.DataColumn("SoshitsuKaishuMesshitsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuKaishuMesshitsu)
            Me.columnSoshitsuAge70 = New Global.System.Data.DataColumn("SoshitsuAge70", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuAge70)
            Me.columnSoshitsuFugaitoDate = New Global.System.Data.DataColumn("SoshitsuFugaitoDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoshitsuFugaitoDate)
            Me.columnSanteiSokyuMonth = New Global.System.Data.DataColumn("SanteiSokyuMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiSokyuMonth)
            Me.columnSanteiAge70 = New Global.System.Data.DataColumn("SanteiAge70", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiAge70)
            Me.columnSanteiSanteiMonth = New Global.System.Data.DataColumn("SanteiSanteiMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiSanteiMonth)
            Me.columnSanteiMoreThanTwo = New Global.System.Data.DataColumn("SanteiMoreThanTwo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiMoreThanTwo)
            Me.columnSanteiGeppenYotei = New Global.System.Data.DataColumn("SanteiGeppenYotei", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiGeppenYotei)
            Me.columnSanteiNyusha = New Global.System.Data.DataColumn("SanteiNyusha", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiNyusha)
            Me.columnSanteiKyuka = New Global.System.Data.DataColumn("SanteiKyuka", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiKyuka)
            Me.columnSanteiNenkan = New Global.System.Data.DataColumn("SanteiNenkan", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiNenkan)
            Me.columnSanteiPartTime = New Global.System.Data.DataColumn("SanteiPartTime", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiPartTime)
            Me.columnSanteiShortTime = New Global.System.Data.DataColumn("SanteiShortTime", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiShortTime)
            Me.columnSanteiSonota = New Global.System.Data.DataColumn("SanteiSonota", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiSonota)
            Me.columnSanteiSonotaComment = New Global.System.Data.DataColumn("SanteiSonotaComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiSonotaComment)
            Me.columnGeppenSokyuMonth = New Global.System.Data.DataColumn("GeppenSokyuMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenSokyuMonth)
            Me.columnGeppenAge70 = New Global.System.Data.DataColumn("GeppenAge70", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenAge70)
            Me.columnGeppenMoreThanTwo = New Global.System.Data.DataColumn("GeppenMoreThanTwo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenMoreThanTwo)
            Me.columnGeppenShortTime = New Global.System.Data.DataColumn("GeppenShortTime", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenShortTime)
            Me.columnGeppenShokokyu = New Global.System.Data.DataColumn("GeppenShokokyu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenShokokyu)
            Me.columnGeppenShokokyuComment = New Global.System.Data.DataColumn("GeppenShokokyuComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenShokokyuComment)
            Me.columnGeppenKenpoGeppen = New Global.System.Data.DataColumn("GeppenKenpoGeppen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenKenpoGeppen)
            Me.columnGeppenSonota = New Global.System.Data.DataColumn("GeppenSonota", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenSonota)
            Me.columnGeppenSonotaComment = New Global.System.Data.DataColumn("GeppenSonotaComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeppenSonotaComment)
            Me.columnShoyoAge70 = New Global.System.Data.DataColumn("ShoyoAge70", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoAge70)
            Me.columnShoyoMoreThanTwo = New Global.System.Data.DataColumn("ShoyoMoreThanTwo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoMoreThanTwo)
            Me.columnShoyoShoyoGassan = New Global.System.Data.DataColumn("ShoyoShoyoGassan", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShoyoGassan)
            Me.columnShoyoFirstDate = New Global.System.Data.DataColumn("ShoyoFirstDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoFirstDate)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnStartYmd}, true))
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnKanriID.AllowDBNull = false
            Me.columnStartYmd.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewM_NkyShainHokenRow() As M_NkyShainHokenRow
            Return CType(Me.NewRow,M_NkyShainHokenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainHokenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainHokenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyShainHokenRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHokenRowChanged(Me, New M_NkyShainHokenRowChangeEvent(CType(e.Row,M_NkyShainHokenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyShainHokenRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHokenRowChanging(Me, New M_NkyShainHokenRowChangeEvent(CType(e.Row,M_NkyShainHokenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyShainHokenRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHokenRowDeleted(Me, New M_NkyShainHokenRowChangeEvent(CType(e.Row,M_NkyShainHokenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyShainHokenRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHokenRowDeleting(Me, New M_NkyShainHokenRowChangeEvent(CType(e.Row,M_NkyShainHokenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveM_NkyShainHokenRow(ByVal row As M_NkyShainHokenRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As NkyShainHokenData = New NkyShainHokenData
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "M_NkyShainHokenDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class M_NkyShainHokenRow
        Inherits Global.System.Data.DataRow
        
        Private tableM_NkyShainHoken As M_NkyShainHokenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainHoken = CType(Me.Table,M_NkyShainHokenDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return  _
                    Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return  _
                    Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainHoken.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return  _
                    Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainHoken.KanriIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.StartYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.StartYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property StartYmd() As String
            Get
                Return  _
                    Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.StartYmdColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.StartYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.EndYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.EndYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property EndYmd() As String
            Get
                Try 
                    Return  _
                        Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainHoken.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.EndYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoShutokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHoken.KenpoShutokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KenpoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoShutokuYmd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHoken.KenpoShutokuYmdColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHoken' にある列 'KenpoShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyShainHoken.KenpoShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
