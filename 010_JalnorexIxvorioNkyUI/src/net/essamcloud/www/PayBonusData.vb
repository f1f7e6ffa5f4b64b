' Defines XML-serializable data classes for pay and bonus records exchanged with a web service,
' each placed in the namespace given by its XmlType attribute. payData and bonusData are
' containers: each holds period integers, a comment, and two arrays, one of header records
' (payHeader or bonusHeader) and one of detail rows (payDetail or bonusDetail) that carry
' employeeCD, itemKbn, itemName and a Decimal itemValue. bonusHeader holds one employee's identity
' strings and amounts, and employee holds member identification strings. Each value-type member is
' paired with an XmlIgnore'd Specified flag that XmlSerializer consults: the value is written only
' when its flag is True, and the flag is set True when the element is read back.
Namespace net.essamcloud.www
''' <summary>
''' The attributes shape how payData is handled. XmlType puts the type in the service namespace, so
''' instances only match XML typed in that namespace. Serializable allows field-level runtime
''' serialization. DebuggerStepThrough makes the debugger step over the plain accessors below, and
''' DesignerCategory("code") keeps the class opening in the code editor rather than a designer.
''' Every accessor in the class just reads or writes its backing field with no validation, so any
''' range checking has to happen in the code that fills or reads the object.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class payData
    
    Private commentField As String
    
    ''' <summary>
    ''' Holds the nen value. Because Integer defaults to 0, a freshly created payData carries 0
    ''' here, and that 0 is not sent until nenFieldSpecified is set.
    ''' </summary>
    Private nenField As Integer
    
    ''' <summary>
    ''' Backs nenSpecified. It is False by default, so nen is omitted from outgoing XML unless a
    ''' caller sets the flag.
    ''' </summary>
    Private nenFieldSpecified As Boolean
    
    ''' <summary>
    ''' Backing arrays for the repeated payDetail and payHeader elements. Both start as Nothing, and
    ''' nothing in this class allocates or resizes them.
    ''' </summary>
    Private payDetailField() As payDetail
    
    Private payHeaderField() As payHeader
    
    Private tsukiField As Integer
    
    Private tsukiFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unqualified form writes the child element without a namespace prefix, even though payData
    ''' itself is in the service namespace; changing Form would rename every element on the wire. A
    ''' comment left as Nothing is omitted from the output rather than sent as an empty element.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property comment() As String
        Get
            Return Me.commentField
        End Get
        Set
            Me.commentField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nen() As Integer
        Get
            Return Me.nenField
        End Get
        Set
            Me.nenField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer finds this flag by naming convention. When it is False, nen is not written at
    ''' all, and when a nen element is read the serializer sets it to True. XmlIgnore keeps the flag
    ''' itself out of the XML. For example, setting nen to 2 but leaving nenSpecified False sends no
    ''' nen element, so the service never sees the 2.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nenSpecified() As Boolean
        Get
            Return Me.nenFieldSpecified
        End Get
        Set
            Me.nenFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as zero or more sibling payDetail elements directly under payData, with no
    ''' wrapping list element. IsNullable lets a Nothing entry inside the array be written as a nil
    ''' element, so readers of the array must allow for Nothing items as well as a Nothing array.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute("payDetail", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property payDetail() As payDetail()
        Get
            Return Me.payDetailField
        End Get
        Set
            Me.payDetailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same flattened, nil-capable layout as payDetail, with one payHeader element per
    ''' array entry. The two arrays are independent, and nothing here ties a header to its details.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute("payHeader", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property payHeader() As payHeader()
        Get
            Return Me.payHeaderField
        End Get
        Set
            Me.payHeaderField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like nen, tsuki is a plain Integer whose default of 0 cannot be told apart from a missing
    ''' element unless tsukiSpecified is checked after deserialization.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tsuki() As Integer
        Get
            Return Me.tsukiField
        End Get
        Set
            Me.tsukiField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for tsuki to be serialized. It is set True automatically when an incoming tsuki
    ''' element is read.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property tsukiSpecified() As Boolean
        Get
            Return Me.tsukiFieldSpecified
        End Get
        Set
            Me.tsukiFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' payDetail is one item row: an employeeCD, an itemKbn, an itemName, a Decimal itemValue and a
''' locationNo. It has the same members as bonusDetail, but because the XML type names differ the
''' two are not interchangeable, and converting between them means copying each property.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class payDetail
    
    Private employeeCDField As String
    
    Private itemKbnField As String
    
    Private itemNameField As String
    
    ''' <summary>
    ''' itemValue is Decimal, so amounts are kept without binary floating-point rounding and map to
    ''' xs:decimal in the XML.
    ''' </summary>
    Private itemValueField As Decimal
    
    ''' <summary>
    ''' Decimal is a value type that cannot be Nothing, so this flag is the only way to tell an
    ''' absent itemValue from a real 0.
    ''' </summary>
    Private itemValueFieldSpecified As Boolean
    
    Private locationNoField As Integer
    
    Private locationNoFieldSpecified As Boolean
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeCD() As String
        Get
            Return Me.employeeCDField
        End Get
        Set
            Me.employeeCDField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property itemKbn() As String
        Get
            Return Me.itemKbnField
        End Get
        Set
            Me.itemKbnField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property itemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property itemValue() As Decimal
        Get
            Return Me.itemValueField
        End Get
        Set
            Me.itemValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this True whenever itemValue is assigned for sending. For example, an item with value
    ''' 1500 and this flag False goes out with no itemValue element, which the receiving side sees
    ''' as missing rather than 1500.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property itemValueSpecified() As Boolean
        Get
            Return Me.itemValueFieldSpecified
        End Get
        Set
            Me.itemValueFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' locationNo follows the same rule as itemValue: its Integer default of 0 is only meaningful
    ''' when locationNoSpecified is True.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property locationNo() As Integer
        Get
            Return Me.locationNoField
        End Get
        Set
            Me.locationNoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property locationNoSpecified() As Boolean
        Get
            Return Me.locationNoFieldSpecified
        End Get
        Set
            Me.locationNoFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' bonusDetail mirrors payDetail member for member and uses the same flag rules. It is its own XML
''' type, however, so it is the element type used inside bonusData and cannot be placed in a payData
''' array.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class bonusDetail
    
    Private employeeCDField As String
    
    Private itemKbnField As String
    
    Private itemNameField As String
    
    Private itemValueField As Decimal
    
    Private itemValueFieldSpecified As Boolean
    
    Private locationNoField As Integer
    
    Private locationNoFieldSpecified As Boolean
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeCD() As String
        Get
            Return Me.employeeCDField
        End Get
        Set
            Me.employeeCDField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property itemKbn() As String
        Get
            Return Me.itemKbnField
        End Get
        Set
            Me.itemKbnField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property itemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property itemValue() As Decimal
        Get
            Return Me.itemValueField
        End Get
        Set
            Me.itemValueField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property itemValueSpecified() As Boolean
        Get
            Return Me.itemValueFieldSpecified
        End Get
        Set
            Me.itemValueFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property locationNo() As Integer
        Get
            Return Me.locationNoField
        End Get
        Set
            Me.locationNoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property locationNoSpecified() As Boolean
        Get
            Return Me.locationNoFieldSpecified
        End Get
        Set
            Me.locationNoFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' bonusData is the bonus counterpart of payData. It carries nen and kai instead of nen and tsuki,
''' plus a comment and the two flattened arrays bonusDetail and bonusHeader. Its integers are
''' serialized only when their Specified flags are True, exactly as in payData.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class bonusData
    
    Private bonusDetailField() As bonusDetail
    
    Private bonusHeaderField() As bonusHeader
    
    Private commentField As String
    
    Private kaiField As Integer
    
    Private kaiFieldSpecified As Boolean
    
    Private nenField As Integer
    
    Private nenFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each entry becomes a separate bonusDetail element with no wrapper. A Nothing array produces
    ''' no elements, and Nothing entries become nil elements because IsNullable is True.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute("bonusDetail", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property bonusDetail() As bonusDetail()
        Get
            Return Me.bonusDetailField
        End Get
        Set
            Me.bonusDetailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' bonusHeader entries are the same type that bonusResultData returns, so header objects
    ''' received in a result can be placed here without conversion.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute("bonusHeader", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property bonusHeader() As bonusHeader()
        Get
            Return Me.bonusHeaderField
        End Get
        Set
            Me.bonusHeaderField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property comment() As String
        Get
            Return Me.commentField
        End Get
        Set
            Me.commentField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property kai() As Integer
        Get
            Return Me.kaiField
        End Get
        Set
            Me.kaiField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls whether kai is written; an unset flag drops the element even if kai holds a nonzero
    ''' number.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property kaiSpecified() As Boolean
        Get
            Return Me.kaiFieldSpecified
        End Get
        Set
            Me.kaiFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nen() As Integer
        Get
            Return Me.nenField
        End Get
        Set
            Me.nenField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This nenSpecified is independent of the flag of the same name on payData; each object tracks
    ''' its own.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nenSpecified() As Boolean
        Get
            Return Me.nenFieldSpecified
        End Get
        Set
            Me.nenFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' bonusHeader is one per-employee summary row. It holds identity strings such as employeeCD,
''' employeeName and employeeNameRuby, an errMsg and a comment, several Decimal amounts, a Boolean
''' publicKbn, an Integer fuyoSuu and a Date shikyuDate. String members have no Specified flag
''' because a Nothing string is simply omitted, while each value-type member has one.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class bonusHeader
    
    Private commentField As String
    
    Private employeeCDField As String
    
    Private employeeKbnNameField As String
    
    Private employeeNameField As String
    
    Private employeeNameRubyField As String
    
    Private errMsgField As String
    
    ''' <summary>
    ''' Each Decimal amount below is paired with its own flag. The amounts are stored exactly as set
    ''' or received, and nothing here checks that they add up or are non-negative.
    ''' </summary>
    Private etcGokeiField As Decimal
    
    Private etcGokeiFieldSpecified As Boolean
    
    Private fuyoSuuField As Integer
    
    Private fuyoSuuFieldSpecified As Boolean
    
    Private hikazeiSogakuField As Decimal
    
    Private hikazeiSogakuFieldSpecified As Boolean
    
    Private kazeiSogakuField As Decimal
    
    Private kazeiSogakuFieldSpecified As Boolean
    
    Private koujyoSokeiField As Decimal
    
    Private koujyoSokeiFieldSpecified As Boolean
    
    Private nenkanSouShikyugakuField As Decimal
    
    Private nenkanSouShikyugakuFieldSpecified As Boolean
    
    ''' <summary>
    ''' publicKbn is a Boolean, so without its flag a False value and an absent element look
    ''' identical. Check publicKbnSpecified before treating False as an answer from the service.
    ''' </summary>
    Private publicKbnField As Boolean
    
    Private publicKbnFieldSpecified As Boolean
    
    Private sashihikiShikyugakuField As Decimal
    
    Private sashihikiShikyugakuFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Date field defaults to Date.MinValue, so a header with no shikyuDate element reads back as
    ''' that minimum value with shikyuDateSpecified False.
    ''' </summary>
    Private shikyuDateField As Date
    
    Private shikyuDateFieldSpecified As Boolean
    
    Private souShikyugakuField As Decimal
    
    Private souShikyugakuFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like the other String members, taxKbn needs no flag: when it is Nothing the element is left
    ''' out.
    ''' </summary>
    Private taxKbnField As String
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property comment() As String
        Get
            Return Me.commentField
        End Get
        Set
            Me.commentField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeCD() As String
        Get
            Return Me.employeeCDField
        End Get
        Set
            Me.employeeCDField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeKbnName() As String
        Get
            Return Me.employeeKbnNameField
        End Get
        Set
            Me.employeeKbnNameField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeName() As String
        Get
            Return Me.employeeNameField
        End Get
        Set
            Me.employeeNameField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeNameRuby() As String
        Get
            Return Me.employeeNameRubyField
        End Get
        Set
            Me.employeeNameRubyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' errMsg is a per-row string, separate from the returnMsg that result containers carry, so a
    ''' single header can report its own message next to its amounts.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property errMsg() As String
        Get
            Return Me.errMsgField
        End Get
        Set
            Me.errMsgField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property etcGokei() As Decimal
        Get
            Return Me.etcGokeiField
        End Get
        Set
            Me.etcGokeiField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property etcGokeiSpecified() As Boolean
        Get
            Return Me.etcGokeiFieldSpecified
        End Get
        Set
            Me.etcGokeiFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property fuyoSuu() As Integer
        Get
            Return Me.fuyoSuuField
        End Get
        Set
            Me.fuyoSuuField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fuyoSuuSpecified() As Boolean
        Get
            Return Me.fuyoSuuFieldSpecified
        End Get
        Set
            Me.fuyoSuuFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property hikazeiSogaku() As Decimal
        Get
            Return Me.hikazeiSogakuField
        End Get
        Set
            Me.hikazeiSogakuField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property hikazeiSogakuSpecified() As Boolean
        Get
            Return Me.hikazeiSogakuFieldSpecified
        End Get
        Set
            Me.hikazeiSogakuFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property kazeiSogaku() As Decimal
        Get
            Return Me.kazeiSogakuField
        End Get
        Set
            Me.kazeiSogakuField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property kazeiSogakuSpecified() As Boolean
        Get
            Return Me.kazeiSogakuFieldSpecified
        End Get
        Set
            Me.kazeiSogakuFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property koujyoSokei() As Decimal
        Get
            Return Me.koujyoSokeiField
        End Get
        Set
            Me.koujyoSokeiField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property koujyoSokeiSpecified() As Boolean
        Get
            Return Me.koujyoSokeiFieldSpecified
        End Get
        Set
            Me.koujyoSokeiFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nenkanSouShikyugaku() As Decimal
        Get
            Return Me.nenkanSouShikyugakuField
        End Get
        Set
            Me.nenkanSouShikyugakuField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nenkanSouShikyugakuSpecified() As Boolean
        Get
            Return Me.nenkanSouShikyugakuFieldSpecified
        End Get
        Set
            Me.nenkanSouShikyugakuFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property publicKbn() As Boolean
        Get
            Return Me.publicKbnField
        End Get
        Set
            Me.publicKbnField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property publicKbnSpecified() As Boolean
        Get
            Return Me.publicKbnFieldSpecified
        End Get
        Set
            Me.publicKbnFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property sashihikiShikyugaku() As Decimal
        Get
            Return Me.sashihikiShikyugakuField
        End Get
        Set
            Me.sashihikiShikyugakuField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sashihikiShikyugakuSpecified() As Boolean
        Get
            Return Me.sashihikiShikyugakuFieldSpecified
        End Get
        Set
            Me.sashihikiShikyugakuFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' shikyuDate maps to xs:dateTime by default, so the Date's Kind decides whether a time-zone
    ''' offset is written along with the time of day. It is sent only when shikyuDateSpecified is
    ''' True.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property shikyuDate() As Date
        Get
            Return Me.shikyuDateField
        End Get
        Set
            Me.shikyuDateField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property shikyuDateSpecified() As Boolean
        Get
            Return Me.shikyuDateFieldSpecified
        End Get
        Set
            Me.shikyuDateFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property souShikyugaku() As Decimal
        Get
            Return Me.souShikyugakuField
        End Get
        Set
            Me.souShikyugakuField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property souShikyugakuSpecified() As Boolean
        Get
            Return Me.souShikyugakuFieldSpecified
        End Get
        Set
            Me.souShikyugakuFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property taxKbn() As String
        Get
            Return Me.taxKbnField
        End Get
        Set
            Me.taxKbnField = value
        End Set
    End Property
End Class

''' <summary>
''' employee holds five strings and no value types, so it has no Specified flags, and any member
''' left Nothing is omitted from the XML. employeeList serializes an array of these as repeated
''' employees elements.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class employee
    
    Private employeeCDField As String
    
    Private employeeNameField As String
    
    Private memberAuthFlgField As String
    
    Private memberIDField As String
    
    Private memberKbnField As String
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeCD() As String
        Get
            Return Me.employeeCDField
        End Get
        Set
            Me.employeeCDField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeName() As String
        Get
            Return Me.employeeNameField
        End Get
        Set
            Me.employeeNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' memberAuthFlg is a String rather than a Boolean, so its content is passed through unchanged
    ''' and any test of it in calling code is a string comparison.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property memberAuthFlg() As String
        Get
            Return Me.memberAuthFlgField
        End Get
        Set
            Me.memberAuthFlgField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property memberID() As String
        Get
            Return Me.memberIDField
        End Get
        Set
            Me.memberIDField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property memberKbn() As String
        Get
            Return Me.memberKbnField
        End Get
        Set
            Me.memberKbnField = value
        End Set
    End Property
End Class
End Namespace
