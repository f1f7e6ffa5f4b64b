Partial Public Class NkyShahoSanteiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShahoSanteiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyShahoSanteiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnSanteiKaishiYm = New Global.System.Data.DataColumn("SanteiKaishiYm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiKaishiYm)
            Me.columnTekiyoKaishiYm = New Global.System.Data.DataColumn("TekiyoKaishiYm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekiyoKaishiYm)
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnShainName = New Global.System.Data.DataColumn("ShainName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainName)
            Me.columnJigyoshoCode = New Global.System.Data.DataColumn("JigyoshoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoCode)
            Me.columnJigyoshoName = New Global.System.Data.DataColumn("JigyoshoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoName)
            Me.columnBukaCode = New Global.System.Data.DataColumn("BukaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaCode)
            Me.columnBukaName = New Global.System.Data.DataColumn("BukaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaName)
            Me.columnKenpoCode = New Global.System.Data.DataColumn("KenpoCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoCode)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnSanteiKbn = New Global.System.Data.DataColumn("SanteiKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiKbn)
            Me.columnShahoShubetsu = New Global.System.Data.DataColumn("ShahoShubetsu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoShubetsu)
            Me.columnHokenshaSanteiKbn = New Global.System.Data.DataColumn("HokenshaSanteiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenshaSanteiKbn)
            Me.columnKenpoToukyuKekka = New Global.System.Data.DataColumn("KenpoToukyuKekka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoToukyuKekka)
            Me.columnKounenToukyuKekka = New Global.System.Data.DataColumn("KounenToukyuKekka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenToukyuKekka)
            Me.columnSaiSanteiTaishoKbn = New Global.System.Data.DataColumn("SaiSanteiTaishoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaiSanteiTaishoKbn)
            Me.columnJyuzenKaiteiTsuki = New Global.System.Data.DataColumn("JyuzenKaiteiTsuki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuzenKaiteiTsuki)
            Me.columnJyuzenKenpoHoushu = New Global.System.Data.DataColumn("JyuzenKenpoHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuzenKenpoHoushu)
            Me.columnJyuzenKounenHoushu = New Global.System.Data.DataColumn("JyuzenKounenHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuzenKounenHoushu)
            Me.columnJyuzenKenpoToukyu = New Global.System.Data.DataColumn("JyuzenKenpoToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuzenKenpoToukyu)
            Me.columnJyuzenKounenToukyu = New Global.System.Data.DataColumn("JyuzenKounenToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuzenKounenToukyu)
            Me.columnShiharaiKisoTsuki1 = New Global.System.Data.DataColumn("ShiharaiKisoTsuki1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoTsuki1)
            Me.columnShiharaiKisoTsuki2 = New Global.System.Data.DataColumn("ShiharaiKisoTsuki2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoTsuki2)
            Me.columnShiharaiKisoTsuki3 = New Global.System.Data.DataColumn("ShiharaiKisoTsuki3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoTsuki3)
            Me.columnShiharaiKisoNissu1 = New Global.System.Data.DataColumn("ShiharaiKisoNissu1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoNissu1)
            Me.columnShiharaiKisoNissu1Kbn = New Global.System.Data.DataColumn("ShiharaiKisoNissu1Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoNissu1Kbn)
            Me.columnShiharaiKisoNissu2 = New Global.System.Data.DataColumn("ShiharaiKisoNissu2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoNissu2)
            Me.columnShiharaiKisoNissu2Kbn = New Global.System.Data.DataColumn("ShiharaiKisoNissu2Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoNissu2Kbn)
            Me.columnShiharaiKisoNissu3 = New Global.System.Data.DataColumn("ShiharaiKisoNissu3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoNissu3)
            Me.columnShiharaiKisoNissu3Kbn = New Global.System.Data.DataColumn("ShiharaiKisoNissu3Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKisoNissu3Kbn)
            Me.columnKinsenShiharai1 = New Global.System.Data.DataColumn("KinsenShiharai1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKinsenShiharai1)
            Me.columnKinsenShiharai1Kbn = New Global.System.Data.DataColumn("KinsenShiharai1Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKinsenShiharai1Kbn)
            Me.columnKinsenShiharai2 = New Global.System.Data.DataColumn("KinsenShiharai2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKinsenShiharai2)
            Me.columnKinsenShiharai2Kbn = New Global.System.Data.DataColumn("KinsenShiharai2Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKinsenShiharai2Kbn)
            Me.columnKinsenShiharai3 = New Global.System.Data.DataColumn("KinsenShiharai3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKinsenShiharai3)
            Me.columnKinsenShiharai3Kbn = New Global.System.Data.DataColumn("KinsenShiharai3Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKinsenShiharai3Kbn)
            Me.columnGenbutsuShiharai1 = New Global.System.Data.DataColumn("GenbutsuShiharai1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenbutsuShiharai1)
            Me.columnGenbutsuShiharai1Kbn = New Global.System.Data.DataColumn("GenbutsuShiharai1Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenbutsuShiharai1Kbn)
            Me.columnGenbutsuShiharai2 = New Global.System.Data.DataColumn("GenbutsuShiharai2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenbutsuShiharai2)
            Me.columnGenbutsuShiharai2Kbn = New Global.System.Data.DataColumn("GenbutsuShiharai2Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenbutsuShiharai2Kbn)
            Me.columnGenbutsuShiharai3 = New Global.System.Data.DataColumn("GenbutsuShiharai3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenbutsuShiharai3)
            Me.columnGenbutsuShiharai3Kbn = New Global.System.Data.DataColumn("GenbutsuShiharai3Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenbutsuShiharai3Kbn)
            Me.columnShiharaiGakuKei1 = New Global.System.Data.DataColumn("ShiharaiGakuKei1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiGakuKei1)
            Me.columnShiharaiGakuKei2 = New Global.System.Data.DataColumn("ShiharaiGakuKei2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiGakuKei2)
            Me.columnShiharaiGakuKei3 = New Global.System.Data.DataColumn("ShiharaiGakuKei3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiGakuKei3)
            Me.columnShikyuGoukei = New Global.System.Data.DataColumn("ShikyuGoukei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuGoukei)
            Me.columnShikyuHeikin = New Global.System.Data.DataColumn("ShikyuHeikin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuHeikin)
            Me.columnShuseiHeikin = New Global.System.Data.DataColumn("ShuseiHeikin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShuseiHeikin)
            Me.columnKetteiKenpoHoushu = New Global.System.Data.DataColumn("KetteiKenpoHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKetteiKenpoHoushu)
            Me.columnKetteiKounenHoushu = New Global.System.Data.DataColumn("KetteiKounenHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKetteiKounenHoushu)
            Me.columnKetteiKenpoToukyu = New Global.System.Data.DataColumn("KetteiKenpoToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKetteiKenpoToukyu)
            Me.columnKetteiKounenToukyu = New Global.System.Data.DataColumn("KetteiKounenToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKetteiKounenToukyu)
            Me.columnKenpoToukyuSa = New Global.System.Data.DataColumn("KenpoToukyuSa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoToukyuSa)
            Me.columnKounenToukyuSa = New Global.System.Data.DataColumn("KounenToukyuSa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenToukyuSa)
            Me.columnSokyuShiharai = New Global.System.Data.DataColumn("SokyuShiharai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSokyuShiharai)
            Me.columnShokoukyuKbn = New Global.System.Data.DataColumn("ShokoukyuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShokoukyuKbn)
            Me.columnShokoukyuSa = New Global.System.Data.DataColumn("ShokoukyuSa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShokoukyuSa)
            Me.columnShokoukyuYm = New Global.System.Data.DataColumn("ShokoukyuYm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShokoukyuYm)
            Me.columnRiyu = New Global.System.Data.DataColumn("Riyu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRiyu)
            Me.columnKoteikyuHendouKbn = New Global.System.Data.DataColumn("KoteikyuHendouKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoteikyuHendouKbn)
            Me.columnKoteikyuHendouKbnChangeKbn = New Global.System.Data.DataColumn("KoteikyuHendouKbnChangeKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoteikyuHendouKbnChangeKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnIntKenpoCode = New Global.System.Data.DataColumn("IntKenpoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntKenpoCode)
            Me.columnSanteiTaishogetsu = New Global.System.Data.DataColumn("SanteiTaishogetsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiTaishogetsu)
            Me.columnSanteiKijitsu = New Global.System.Data.DataColumn("SanteiKijitsu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiKijitsu)
            Me.columnChohyo = New Global.System.Data.DataColumn("Chohyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChohyo)
            Me.columnFuyoChohyo = New Global.System.Data.DataColumn("FuyoChohyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoChohyo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnSanteiKaishiYm}, true))
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnKanriID.AllowDBNull = false
            Me.columnSanteiKaishiYm.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_NkyShahoSanteiRow() As T_NkyShahoSanteiRow
            Return CType(Me.NewRow,T_NkyShahoSanteiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyShahoSanteiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyShahoSanteiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_NkyShahoSanteiRowChangedEvent) Is Nothing) Then
                RaiseEvent T_NkyShahoSanteiRowChanged(Me, New T_NkyShahoSanteiRowChangeEvent(CType(e.Row,T_NkyShahoSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_NkyShahoSanteiRowChangingEvent) Is Nothing) Then
                RaiseEvent T_NkyShahoSanteiRowChanging(Me, New T_NkyShahoSanteiRowChangeEvent(CType(e.Row,T_NkyShahoSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_NkyShahoSanteiRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_NkyShahoSanteiRowDeleted(Me, New T_NkyShahoSanteiRowChangeEvent(CType(e.Row,T_NkyShahoSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_NkyShahoSanteiRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_NkyShahoSanteiRowDeleting(Me, New T_NkyShahoSanteiRowChangeEvent(CType(e.Row,T_NkyShahoSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_NkyShahoSanteiRow(ByVal row As T_NkyShahoSanteiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyShahoSanteiData = New NkyShahoSanteiData()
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
            attribute2.FixedValue = "T_NkyShahoSanteiDataTable"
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
    Partial Public Class T_NkyShahoSanteiRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_NkyShahoSantei As T_NkyShahoSanteiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyShahoSantei = CType(Me.Table,T_NkyShahoSanteiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return CType(Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me.NJimushoID),String)
            End Get
            Set
                Me.NJimushoID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return CType(Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me.NNaibuID),Integer)
            End Get
            Set
                Me.NNaibuID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return CType(Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me.NKanriID),Integer)
            End Get
            Set
                Me.NKanriID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSanteiKaishiYm() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.SanteiKaishiYmColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.SanteiKaishiYmColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property SanteiKaishiYm() As String
            Get
                Return CType(Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me.NSanteiKaishiYm),String)
            End Get
            Set
                Me.NSanteiKaishiYm = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTekiyoKaishiYm() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.TekiyoKaishiYmColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.TekiyoKaishiYmColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TekiyoKaishiYm() As String
            Get
                Try 
                    Return CType(Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me.NTekiyoKaishiYm),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'TekiyoKaishiYm' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NTekiyoKaishiYm = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShainCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainCode() As String
            Get
                Try 
                    Return CType(Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me.NShainCode),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShahoSantei' にある列 'ShainCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NShainCode = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainName() As Object
            Get
                Return Me(Me.tableT_NkyShahoSantei.ShainNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShahoSantei.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
