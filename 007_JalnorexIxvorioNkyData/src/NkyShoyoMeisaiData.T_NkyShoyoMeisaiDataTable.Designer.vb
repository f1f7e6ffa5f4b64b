Option Strict Off
Option Explicit On

Partial Public Class NkyShoyoMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_NkyShoyoMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyShoyoMeisaiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnShainName = New Global.System.Data.DataColumn("ShainName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainName)
            Me.columnShainNameFurigana = New Global.System.Data.DataColumn("ShainNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainNameFurigana)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoyouKbnName = New Global.System.Data.DataColumn("KoyouKbnName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnName)
            Me.columnBukaCode = New Global.System.Data.DataColumn("BukaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaCode)
            Me.columnBukaName = New Global.System.Data.DataColumn("BukaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaName)
            Me.columnYakushokuID = New Global.System.Data.DataColumn("YakushokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuID)
            Me.columnYakushokuName = New Global.System.Data.DataColumn("YakushokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuName)
            Me.columnJigyoshoCode = New Global.System.Data.DataColumn("JigyoshoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoCode)
            Me.columnJigyoshoName = New Global.System.Data.DataColumn("JigyoshoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoName)
            Me.columnShikyubi = New Global.System.Data.DataColumn("Shikyubi", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyubi)
            Me.columnShoyoName = New Global.System.Data.DataColumn("ShoyoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoName)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnShiharaiKbn = New Global.System.Data.DataColumn("ShiharaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKbn)
            Me.columnKoyoHokenKbn = New Global.System.Data.DataColumn("KoyoHokenKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyoHokenKbn)
            Me.columnRodoHokenKbn = New Global.System.Data.DataColumn("RodoHokenKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRodoHokenKbn)
            Me.columnRosaiHokenKbn = New Global.System.Data.DataColumn("RosaiHokenKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRosaiHokenKbn)
            Me.columnTotalShikyu = New Global.System.Data.DataColumn("TotalShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalShikyu)
            Me.columnKazeiTaisho = New Global.System.Data.DataColumn("KazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKazeiTaisho)
            Me.columnHikazeiTaisho = New Global.System.Data.DataColumn("HikazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHikazeiTaisho)
            Me.columnChinginShukeiTaisho = New Global.System.Data.DataColumn("ChinginShukeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChinginShukeiTaisho)
            Me.columnHoushuShukeiTaisho = New Global.System.Data.DataColumn("HoushuShukeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoushuShukeiTaisho)
            Me.columnFuyosu = New Global.System.Data.DataColumn("Fuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosu)
            Me.columnFuyosuChoseiKbn = New Global.System.Data.DataColumn("FuyosuChoseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosuChoseiKbn)
            Me.columnChoseiMaeFuyosu = New Global.System.Data.DataColumn("ChoseiMaeFuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChoseiMaeFuyosu)
            Me.columnFuyosuChoseiNeedKbn = New Global.System.Data.DataColumn("FuyosuChoseiNeedKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosuChoseiNeedKbn)
            Me.columnShahoKei = New Global.System.Data.DataColumn("ShahoKei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKei)
            Me.columnKojoGokei = New Global.System.Data.DataColumn("KojoGokei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoGokei)
            Me.columnChosei = New Global.System.Data.DataColumn("Chosei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChosei)
            Me.columnKojoSokei = New Global.System.Data.DataColumn("KojoSokei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoSokei)
            Me.columnSashihikiShikyu = New Global.System.Data.DataColumn("SashihikiShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSashihikiShikyu)
            Me.columnNenTotalShikyu = New Global.System.Data.DataColumn("NenTotalShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenTotalShikyu)
            Me.columnNenTotalKazei = New Global.System.Data.DataColumn("NenTotalKazei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenTotalKazei)
            Me.columnShotokuSanshutsuKbn = New Global.System.Data.DataColumn("ShotokuSanshutsuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShotokuSanshutsuKbn)
            Me.columnShotokuZeiRitsu = New Global.System.Data.DataColumn("ShotokuZeiRitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShotokuZeiRitsu)
            Me.columnKojo = New Global.System.Data.DataColumn("Kojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojo)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnJidoTaishogaiFlg = New Global.System.Data.DataColumn("JidoTaishogaiFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJidoTaishogaiFlg)
            Me.columnLockFlg = New Global.System.Data.DataColumn("LockFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockFlg)
            Me.columnMeisaiMakingKbn = New Global.System.Data.DataColumn("MeisaiMakingKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisaiMakingKbn)
            Me.columnShoyoMeisaiYobiFieldBit = New Global.System.Data.DataColumn("ShoyoMeisaiYobiFieldBit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoMeisaiYobiFieldBit)
            Me.columnShoyoMeisaiYobiFieldInt = New Global.System.Data.DataColumn("ShoyoMeisaiYobiFieldInt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoMeisaiYobiFieldInt)
            Me.columnShoyoMeisaiYobiFieldDecimal = New Global.System.Data.DataColumn("ShoyoMeisaiYobiFieldDecimal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoMeisaiYobiFieldDecimal)
            Me.columnShoyoMeisaiYobiFieldChar = New Global.System.Data.DataColumn("ShoyoMeisaiYobiFieldChar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoMeisaiYobiFieldChar)
            Me.columnShoyoMeisaiYobiFieldVachar = New Global.System.Data.DataColumn("ShoyoMeisaiYobiFieldVachar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoMeisaiYobiFieldVachar)
            Me.columnShoyoMeisaiYobiFieldDatetime = New Global.System.Data.DataColumn("ShoyoMeisaiYobiFieldDatetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoMeisaiYobiFieldDatetime)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnGetsujiGenzeimaeRuikei = New Global.System.Data.DataColumn("GetsujiGenzeimaeRuikei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeimaeRuikei)
            Me.columnGetsujiGenzeimaeKojoZan = New Global.System.Data.DataColumn("GetsujiGenzeimaeKojoZan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeimaeKojoZan)
            Me.columnGetsujiGenzeimaeShotokuzei = New Global.System.Data.DataColumn("GetsujiGenzeimaeShotokuzei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeimaeShotokuzei)
            Me.columnGetsujiGenzeiGaku = New Global.System.Data.DataColumn("GetsujiGenzeiGaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeiGaku)
            Me.columnGetsujiGenzeiZan = New Global.System.Data.DataColumn("GetsujiGenzeiZan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeiZan)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnTsuki, Me.columnKai, Me.columnKanriID}, true))
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnTsuki.AllowDBNull = false
            Me.columnKai.AllowDBNull = false
            Me.columnKanriID.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_NkyShoyoMeisaiRow() As T_NkyShoyoMeisaiRow
            Return CType(Me.NewRow,T_NkyShoyoMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyShoyoMeisaiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyShoyoMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_NkyShoyoMeisaiRowChangedEvent) Is Nothing) Then
                RaiseEvent T_NkyShoyoMeisaiRowChanged(Me, New T_NkyShoyoMeisaiRowChangeEvent(CType(e.Row,T_NkyShoyoMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_NkyShoyoMeisaiRowChangingEvent) Is Nothing) Then
                RaiseEvent T_NkyShoyoMeisaiRowChanging(Me, New T_NkyShoyoMeisaiRowChangeEvent(CType(e.Row,T_NkyShoyoMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_NkyShoyoMeisaiRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_NkyShoyoMeisaiRowDeleted(Me, New T_NkyShoyoMeisaiRowChangeEvent(CType(e.Row,T_NkyShoyoMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_NkyShoyoMeisaiRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_NkyShoyoMeisaiRowDeleting(Me, New T_NkyShoyoMeisaiRowChangeEvent(CType(e.Row,T_NkyShoyoMeisaiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_NkyShoyoMeisaiRow(ByVal row As T_NkyShoyoMeisaiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyShoyoMeisaiData = New NkyShoyoMeisaiData()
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
            attribute2.FixedValue = "T_NkyShoyoMeisaiDataTable"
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
    Partial Public Class T_NkyShoyoMeisaiRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_NkyShoyoMeisai As T_NkyShoyoMeisaiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyShoyoMeisai = CType(Me.Table,T_NkyShoyoMeisaiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        '''<summary>
        '''内部ID
        '''</summary>
        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.TsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.TsukiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKai() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.KaiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KaiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisai.KanriIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShainCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShainCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShainCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShainNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShainNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShainName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainNameFurigana() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.ShainNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainNameFurigana() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisai.ShainNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisai' にある列 'ShainNameFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisai.KoyouKbnIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyShoyoMeisai.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
    End Class
    
End Class
