' Defines the XML message types and the asynchronous completion types for a SOAP web service
' client. payHeader carries one employee's pay figures. employeeType, nenPdfData, companyInfo and
' companyList extend resultData as service replies. XmlSerializer reads and writes every class
' through its public properties, so element names and the *Specified flags decide what goes over
' the wire. Each Completed delegate and event-args pair carries the reply of one operation: the
' args object keeps the raw results array, and its Result property checks for an error or a
' cancellation before casting element 0 to the reply type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace net.essamcloud.www

    ''' <summary>
    ''' One employee's pay header as exchanged with the service. String members are written whenever
    ''' they are not Nothing. Every Decimal, Integer, Boolean and Date member is paired with a
    ''' *Specified flag that XmlSerializer checks before writing it. For example, assigning
    ''' souShikyugaku = 250000 alone sends nothing for that member; it appears as
    ''' &lt;souShikyugaku&gt;250000&lt;/souShikyugaku&gt; only once souShikyugakuSpecified is also
    ''' True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
    Public Class payHeader

        Private commentField As String

        Private employeeCDField As String

        Private employeeKbnNameField As String

        Private employeeNameField As String

        Private employeeNameRubyField As String

        Private errMsgField As String

        Private etcGokeiField As Decimal

        ''' <summary>
        ''' Stays False after deserialization when the reply had no etcGokei element, which is the
        ''' only way to tell an absent total from a real 0.
        ''' </summary>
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
        ''' The Boolean default False cannot be told apart from an explicit false unless
        ''' publicKbnFieldSpecified is checked as well.
        ''' </summary>
        Private publicKbnField As Boolean

        Private publicKbnFieldSpecified As Boolean

        Private sashihikiShikyugakuField As Decimal

        Private sashihikiShikyugakuFieldSpecified As Boolean

        ''' <summary>
        ''' Holds Date.MinValue until assigned; while shikyuDateFieldSpecified is False, that
        ''' default is never sent.
        ''' </summary>
        Private shikyuDateField As Date

        Private shikyuDateFieldSpecified As Boolean

        Private souShikyugakuField As Decimal

        Private souShikyugakuFieldSpecified As Boolean

        Private taxKbnField As String

        Private tsukinHiField As Decimal

        Private tsukinHiFieldSpecified As Boolean

        ''' <summary>
        ''' Written as an unqualified element, so it carries no namespace even though the type
        ''' itself is declared in one; a Nothing value drops the element from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property comment() As String
            Get
                Return Me.commentField
            End Get
            Set(value As String)
                Me.commentField = value
            End Set
        End Property

        ''' <summary>
        ''' String members have no Specified companion; assigning Nothing is how a caller leaves
        ''' employeeCD out of the message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property employeeCD() As String
            Get
                Return Me.employeeCDField
            End Get
            Set(value As String)
                Me.employeeCDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property employeeKbnName() As String
            Get
                Return Me.employeeKbnNameField
            End Get
            Set(value As String)
                Me.employeeKbnNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property employeeName() As String
            Get
                Return Me.employeeNameField
            End Get
            Set(value As String)
                Me.employeeNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Separate element from employeeName; setting one never fills the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property employeeNameRuby() As String
            Get
                Return Me.employeeNameRubyField
            End Get
            Set(value As String)
                Me.employeeNameRubyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property errMsg() As String
            Get
                Return Me.errMsgField
            End Get
            Set(value As String)
                Me.errMsgField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this value alone does not send it: etcGokeiSpecified must also be True,
        ''' otherwise the serializer skips the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property etcGokei() As Decimal
            Get
                Return Me.etcGokeiField
            End Get
            Set(value As Decimal)
                Me.etcGokeiField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself off the wire. XmlSerializer pairs it with etcGokei
        ''' through the Specified suffix: it reads the flag when writing and sets it to True when
        ''' the element is read. Renaming either property breaks that pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property etcGokeiSpecified() As Boolean
            Get
                Return Me.etcGokeiFieldSpecified
            End Get
            Set(value As Boolean)
                Me.etcGokeiFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Integer count; a reply without this element leaves 0 here and fuyoSuuSpecified False, so
        ''' check the flag before treating 0 as a real value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property fuyoSuu() As Integer
            Get
                Return Me.fuyoSuuField
            End Get
            Set(value As Integer)
                Me.fuyoSuuField = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer sets this on read; a caller building a request must set it by hand before
        ''' fuyoSuu is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fuyoSuuSpecified() As Boolean
            Get
                Return Me.fuyoSuuFieldSpecified
            End Get
            Set(value As Boolean)
                Me.fuyoSuuFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal written in invariant XML form when hikazeiSogakuSpecified is True, so 1234.5
        ''' goes out with a dot whatever the machine's culture.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property hikazeiSogaku() As Decimal
            Get
                Return Me.hikazeiSogakuField
            End Get
            Set(value As Decimal)
                Me.hikazeiSogakuField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property hikazeiSogakuSpecified() As Boolean
            Get
                Return Me.hikazeiSogakuFieldSpecified
            End Get
            Set(value As Boolean)
                Me.hikazeiSogakuFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' For example, kazeiSogaku = 300000 with kazeiSogakuSpecified = True is written as
        ''' &lt;kazeiSogaku&gt;300000&lt;/kazeiSogaku&gt;; with the flag False the receiver gets no
        ''' kazeiSogaku element at all, rather than a zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property kazeiSogaku() As Decimal
            Get
                Return Me.kazeiSogakuField
            End Get
            Set(value As Decimal)
                Me.kazeiSogakuField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property kazeiSogakuSpecified() As Boolean
            Get
                Return Me.kazeiSogakuFieldSpecified
            End Get
            Set(value As Boolean)
                Me.kazeiSogakuFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' As with the other amounts, a value of 0 and a missing element both read back as 0 here;
        ''' only koujyoSokeiSpecified tells them apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property koujyoSokei() As Decimal
            Get
                Return Me.koujyoSokeiField
            End Get
            Set(value As Decimal)
                Me.koujyoSokeiField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property koujyoSokeiSpecified() As Boolean
            Get
                Return Me.koujyoSokeiFieldSpecified
            End Get
            Set(value As Boolean)
                Me.koujyoSokeiFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Stored and sent as given; nothing in this class checks it against souShikyugaku or any
        ''' other amount.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nenkanSouShikyugaku() As Decimal
            Get
                Return Me.nenkanSouShikyugakuField
            End Get
            Set(value As Decimal)
                Me.nenkanSouShikyugakuField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nenkanSouShikyugakuSpecified() As Boolean
            Get
                Return Me.nenkanSouShikyugakuFieldSpecified
            End Get
            Set(value As Boolean)
                Me.nenkanSouShikyugakuFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Sent as true or false only when publicKbnSpecified is True; with the flag False, even an
        ''' explicit False is not transmitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property publicKbn() As Boolean
            Get
                Return Me.publicKbnField
            End Get
            Set(value As Boolean)
                Me.publicKbnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property publicKbnSpecified() As Boolean
            Get
                Return Me.publicKbnFieldSpecified
            End Get
            Set(value As Boolean)
                Me.publicKbnFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' No range check: a negative amount is stored and serialized like any other Decimal.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property sashihikiShikyugaku() As Decimal
            Get
                Return Me.sashihikiShikyugakuField
            End Get
            Set(value As Decimal)
                Me.sashihikiShikyugakuField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property sashihikiShikyugakuSpecified() As Boolean
            Get
                Return Me.sashihikiShikyugakuFieldSpecified
            End Get
            Set(value As Boolean)
                Me.sashihikiShikyugakuFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Written in xs:dateTime form, time part included, when shikyuDateSpecified is True; an
        ''' unassigned value is Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property shikyuDate() As Date
            Get
                Return Me.shikyuDateField
            End Get
            Set(value As Date)
                Me.shikyuDateField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be set to True together with shikyuDate, or the date is left out of the message.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property shikyuDateSpecified() As Boolean
            Get
                Return Me.shikyuDateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.shikyuDateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Needs souShikyugakuSpecified = True to be written; reading a reply sets both together
        ''' when the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property souShikyugaku() As Decimal
            Get
                Return Me.souShikyugakuField
            End Get
            Set(value As Decimal)
                Me.souShikyugakuField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property souShikyugakuSpecified() As Boolean
            Get
                Return Me.souShikyugakuFieldSpecified
            End Get
            Set(value As Boolean)
                Me.souShikyugakuFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Free text with no Specified flag; Nothing omits it, and any other value is sent as is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property taxKbn() As String
            Get
                Return Me.taxKbnField
            End Get
            Set(value As String)
                Me.taxKbnField = value
            End Set
        End Property

        ''' <summary>
        ''' Last member of the header; like the other Decimal amounts, it needs tsukinHiSpecified =
        ''' True to be written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property tsukinHi() As Decimal
            Get
                Return Me.tsukinHiField
            End Get
            Set(value As Decimal)
                Me.tsukinHiField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tsukinHiSpecified() As Boolean
            Get
                Return Me.tsukinHiFieldSpecified
            End Get
            Set(value As Boolean)
                Me.tsukinHiFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply of the getEmployeeType operation, since getEmployeeTypeCompletedEventArgs casts
    ''' results(0) to this type; it adds one string to what resultData carries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
    Public Class employeeType
        Inherits resultData

        Private employeeType1Field As String

        ''' <summary>
        ''' The attribute maps this property to an element named employeeType. Renaming the property
        ''' alone leaves the XML unchanged, while editing the attribute string changes the wire name
        ''' and breaks matching with the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("employeeType", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property employeeType1() As String
            Get
                Return Me.employeeType1Field
            End Get
            Set(value As String)
                Me.employeeType1Field = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shared reply type of both setNenPdf and getNenPdf, whose Result properties each cast to it;
    ''' it adds a nenPdf array, groupID, nen and publicDate to resultData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
    Public Class nenPdfData
        Inherits resultData

        Private dataField() As nenPdf

        Private groupIDField As String

        Private nenField As Integer

        Private nenFieldSpecified As Boolean

        Private publicDateField As Date

        Private publicDateFieldSpecified As Boolean

        ''' <summary>
        ''' No wrapper element: each array entry becomes its own data element in sequence.
        ''' IsNullable True means a Nothing entry is written as a data element marked xsi:nil
        ''' instead of being skipped, so an array of three with the middle entry Nothing yields
        ''' three data elements, the second one nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("data", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True)>  _
        Public Property data() As nenPdf()
            Get
                Return Me.dataField
            End Get
            Set(value As nenPdf())
                Me.dataField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property groupID() As String
            Get
                Return Me.groupIDField
            End Get
            Set(value As String)
                Me.groupIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer that is only written when nenSpecified is True; a reply lacking it leaves 0 and
        ''' nenSpecified False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nen() As Integer
            Get
                Return Me.nenField
            End Get
            Set(value As Integer)
                Me.nenField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nenSpecified() As Boolean
            Get
                Return Me.nenFieldSpecified
            End Get
            Set(value As Boolean)
                Me.nenFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Sent in xs:dateTime form only with publicDateSpecified = True; otherwise Date.MinValue
        ''' stays local.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property publicDate() As Date
            Get
                Return Me.publicDateField
            End Get
            Set(value As Date)
                Me.publicDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property publicDateSpecified() As Boolean
            Get
                Return Me.publicDateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.publicDateFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply of getCompanyInfo: a single company on top of resultData. A reply without a company
    ''' element leaves company as Nothing, so callers must test it before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
    Public Class companyInfo
        Inherits resultData

        Private companyField As company

        ''' <summary>
        ''' Without IsNullable, a Nothing company is omitted when written, not sent as a nil
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property company() As company
            Get
                Return Me.companyField
            End Get
            Set(value As company)
                Me.companyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply of getCompanyList, holding any number of company entries alongside the resultData
    ''' members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
    Public Class companyList
        Inherits resultData

        Private companysField() As company

        ''' <summary>
        ''' As with data in nenPdfData, each entry is a separate companys element with no wrapper,
        ''' and Nothing entries are written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("companys", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True)>  _
        Public Property companys() As company()
            Get
                Return Me.companysField
            End Get
            Set(value As company())
                Me.companysField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Handlers for the setPay completion must match this signature; e.Result yields payResultData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub setPayCompletedEventHandler(sender As Object, e As setPayCompletedEventArgs)

    ''' <summary>
    ''' Outcome of one setPay call. The base class holds the error, the cancel flag and the user
    ''' state; this class adds the raw results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setPayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw reply values; only index 0 is read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly creates these args; the array reference is stored
        ''' as given.
        ''' </summary>
        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As payResultData
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled. Because
                ' this runs first, a failed call never reaches the indexing below, even if results
                ' is Nothing.
                Me.RaiseExceptionIfNecessary
                ' CType gives Nothing when element 0 is Nothing and throws InvalidCastException
                ' when it holds another type.
                Return CType(Me.results(0),payResultData)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Signature for the getEmployeeType completion; the reply arrives as employeeType through
    ''' e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub getEmployeeTypeCompletedEventHandler(sender As Object, e As getEmployeeTypeCompletedEventArgs)

    ''' <summary>
    ''' Same layout as setPayCompletedEventArgs, with Result typed as employeeType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getEmployeeTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As employeeType
            Get
                ' Reading Result on a cancelled call throws here, so check Cancelled first when
                ' cancellation is expected.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),employeeType)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub getCompanyInfoCompletedEventHandler(sender As Object, e As getCompanyInfoCompletedEventArgs)

    ''' <summary>
    ''' Completion args for getCompanyInfo; Result returns companyInfo after the error and cancel
    ''' check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCompanyInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As companyInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the reply object held in the array, so changes to it are seen by anyone
                ' else holding the same args.
                Return CType(Me.results(0),companyInfo)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub setBonusCompletedEventHandler(sender As Object, e As setBonusCompletedEventArgs)

    ''' <summary>
    ''' Completion args for setBonus, exposing the reply as bonusResultData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setBonusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As bonusResultData
            Get
                ' Error and cancel are checked on every read of Result, so repeated reads of a
                ' failed call throw each time.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bonusResultData)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub getAppliUseInfoCompletedEventHandler(sender As Object, e As getAppliUseInfoCompletedEventArgs)

    ''' <summary>
    ''' Completion args for getAppliUseInfo; Result is typed as appliUseInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getAppliUseInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As appliUseInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' A results array of length 0 would make this index throw
                ' IndexOutOfRangeException; on success the cast expects element 0 to be present.
                Return CType(Me.results(0),appliUseInfo)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub getCompanyListCompletedEventHandler(sender As Object, e As getCompanyListCompletedEventArgs)

    ''' <summary>
    ''' Completion args for getCompanyList, whose Result is the companyList reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCompanyListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As companyList
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),companyList)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub setNenPdfCompletedEventHandler(sender As Object, e As setNenPdfCompletedEventArgs)

    ''' <summary>
    ''' Completion args for setNenPdf. Its Result has the same type as getNenPdf's, so handlers for
    ''' both can share code that reads nenPdfData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setNenPdfCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As nenPdfData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),nenPdfData)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub getEmployeeListCompletedEventHandler(sender As Object, e As getEmployeeListCompletedEventArgs)

    ''' <summary>
    ''' Completion args for getEmployeeList, with Result cast to employeeList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getEmployeeListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As employeeList
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),employeeList)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub SetPublicKbnCompletedEventHandler(sender As Object, e As SetPublicKbnCompletedEventArgs)

    ''' <summary>
    ''' Completion args for SetPublicKbn. Result is the base resultData itself, so only members
    ''' declared there are available without a further cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetPublicKbnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As resultData
            Get
                Me.RaiseExceptionIfNecessary
                ' If the service returns a subclass of resultData, this cast still succeeds and
                ' returns it typed as the base class.
                Return CType(Me.results(0),resultData)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0")>  _
    Public Delegate Sub getNenPdfCompletedEventHandler(sender As Object, e As getNenPdfCompletedEventArgs)

    ''' <summary>
    ''' Completion args for getNenPdf; apart from the type name, it matches
    ''' setNenPdfCompletedEventArgs member for member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getNenPdfCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(results() As Object, exception As System.Exception, cancelled As Boolean, userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As nenPdfData
            Get
                Me.RaiseExceptionIfNecessary
                ' Same check-then-cast order as every other Result here: the exception check must
                ' stay before the cast so that failures surface as exceptions rather than as a
                ' Nothing reply.
                Return CType(Me.results(0),nenPdfData)
            End Get
        End Property
    End Class

End Namespace
