' Defines the result containers returned by the web service and the record types they carry.
' resultData is the base: it holds returnCD and returnMsg, and its XmlInclude list registers the
' derived result types so XmlSerializer can write or read the concrete type through an xsi:type
' attribute when a member is declared as resultData. The derived types add their own members on
' top: arrays of bonusHeader, payHeader, employee, company or nenPdf records, employee and company
' fields with nested companyInfo entries, or a single Boolean. As in the data classes, each
' value-type member is sent only when its XmlIgnore'd Specified flag is True.
Namespace net.essamcloud.www
Partial Public Class companyInfo
    Inherits resultData
    
    ''' <summary>
    ''' companyInfo inherits returnCD and returnMsg from resultData, so each entry in an
    ''' employeeType companyInfoList carries its own return fields in addition to employeeNo and the
    ''' two dates.
    ''' </summary>
    Private employeeNoField As String
    
    ''' <summary>
    ''' Both dates default to Date.MinValue, and only their Specified flags tell a received date
    ''' from a missing one. For example, an entry with no retireDate element reads back with
    ''' retireDateSpecified False.
    ''' </summary>
    Private hiredDateField As Date
    
    Private hiredDateFieldSpecified As Boolean
    
    Private retireDateField As Date
    
    Private retireDateFieldSpecified As Boolean
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeNo() As String
        Get
            Return Me.employeeNoField
        End Get
        Set
            Me.employeeNoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property hiredDate() As Date
        Get
            Return Me.hiredDateField
        End Get
        Set
            Me.hiredDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for hiredDate to be written; the serializer sets it True when it reads a
    ''' hiredDate element.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property hiredDateSpecified() As Boolean
        Get
            Return Me.hiredDateFieldSpecified
        End Get
        Set
            Me.hiredDateFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property retireDate() As Date
        Get
            Return Me.retireDateField
        End Get
        Set
            Me.retireDateField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property retireDateSpecified() As Boolean
        Get
            Return Me.retireDateFieldSpecified
        End Get
        Set
            Me.retireDateFieldSpecified = value
        End Set
    End Property
End Class

Partial Public Class employeeType
    Inherits resultData
    
    ''' <summary>
    ''' employeeType combines resultData's return fields with an employee's code, names and company
    ''' fields, plus a list of companyInfo entries.
    ''' </summary>
    Private companyInfoListField() As companyInfo
    
    Private companyKbnField As String
    
    Private companyNameField As String
    
    Private companyNameRubyField As String
    
    Private employeeCDField As String
    
    Private employeeKbnNameField As String
    
    Private employeeNameField As String
    
    Private employeeNameRubyField As String
    
    ''' <summary>
    ''' Each array entry is written as its own companyInfoList element directly under employeeType,
    ''' with no wrapper; the element name comes from the attribute, not the type name. Nil entries
    ''' are allowed, so iterate with a Nothing check, and a Nothing array produces no elements at
    ''' all.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute("companyInfoList", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property companyInfoList() As companyInfo()
        Get
            Return Me.companyInfoListField
        End Get
        Set
            Me.companyInfoListField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property companyKbn() As String
        Get
            Return Me.companyKbnField
        End Get
        Set
            Me.companyKbnField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property companyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property companyNameRuby() As String
        Get
            Return Me.companyNameRubyField
        End Get
        Set
            Me.companyNameRubyField = value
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
End Class

Partial Public Class nenPdfData
    Inherits resultData
    
    ''' <summary>
    ''' nenPdfData adds only an array of nenPdf records to the base return fields.
    ''' </summary>
    Private nenListField() As nenPdf
    
    ''' <summary>
    ''' Every nenPdf entry becomes one element named nenList, repeated once per record, so each
    ''' nenList element holds a single nenPdf. IsNullable allows nil entries.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute("nenList", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property nenList() As nenPdf()
        Get
            Return Me.nenListField
        End Get
        Set
            Me.nenListField = value
        End Set
    End Property
End Class

''' <summary>
''' nenPdf is one per-employee record: identity strings, an errMsg, a Decimal gensenGaku, a Boolean
''' nenchoResultKbn, a byte array pdf and a retireDate. It does not inherit from resultData, so its
''' only status text is errMsg.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class nenPdf
    
    Private employeeCDField As String
    
    Private employeeNameField As String
    
    Private employeeRubyField As String
    
    Private errMsgField As String
    
    Private gensenGakuField As Decimal
    
    Private gensenGakuFieldSpecified As Boolean
    
    ''' <summary>
    ''' nenchoResultKbn is Boolean, so False counts as a real value only when
    ''' nenchoResultKbnSpecified is True.
    ''' </summary>
    Private nenchoResultKbnField As Boolean
    
    Private nenchoResultKbnFieldSpecified As Boolean
    
    ''' <summary>
    ''' pdf has no Specified flag because Byte() is a reference type, so a Nothing array is simply
    ''' omitted.
    ''' </summary>
    Private pdfField() As Byte
    
    Private retireDateField As Date
    
    Private retireDateFieldSpecified As Boolean
    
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
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeRuby() As String
        Get
            Return Me.employeeRubyField
        End Get
        Set
            Me.employeeRubyField = value
        End Set
    End Property
    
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
    Public Property gensenGaku() As Decimal
        Get
            Return Me.gensenGakuField
        End Get
        Set
            Me.gensenGakuField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property gensenGakuSpecified() As Boolean
        Get
            Return Me.gensenGakuFieldSpecified
        End Get
        Set
            Me.gensenGakuFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nenchoResultKbn() As Boolean
        Get
            Return Me.nenchoResultKbnField
        End Get
        Set
            Me.nenchoResultKbnField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nenchoResultKbnSpecified() As Boolean
        Get
            Return Me.nenchoResultKbnFieldSpecified
        End Get
        Set
            Me.nenchoResultKbnFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' base64Binary makes XmlSerializer write the bytes as Base64 text inside the pdf element and
    ''' decode that text back into a Byte array on read.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary")>  _
    Public Property pdf() As Byte()
        Get
            Return Me.pdfField
        End Get
        Set
            Me.pdfField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This retireDate is separate from companyInfo's retireDate, and each is sent only when its
    ''' own flag is True.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property retireDate() As Date
        Get
            Return Me.retireDateField
        End Get
        Set
            Me.retireDateField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property retireDateSpecified() As Boolean
        Get
            Return Me.retireDateFieldSpecified
        End Get
        Set
            Me.retireDateFieldSpecified = value
        End Set
    End Property
End Class

Partial Public Class companyList
    Inherits resultData
    
    ''' <summary>
    ''' companyList carries an array of company records alongside the base return fields. Each entry
    ''' becomes one company element with no wrapper, and nil entries are allowed.
    ''' </summary>
    Private companyField() As company
    
    <Global.System.Xml.Serialization.XmlElementAttribute("company", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property company() As company()
        Get
            Return Me.companyField
        End Get
        Set
            Me.companyField = value
        End Set
    End Property
End Class

''' <summary>
''' company holds companyKbn, companyName, companyNameRuby, groupID and an Integer employeeCount. It
''' is not a resultData, so it has no return code of its own.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class company
    
    Private companyKbnField As String
    
    Private companyNameField As String
    
    Private companyNameRubyField As String
    
    ''' <summary>
    ''' employeeCount is 0 by default. Read it together with employeeCountSpecified, because a
    ''' company whose count element was missing also shows 0.
    ''' </summary>
    Private employeeCountField As Integer
    
    Private employeeCountFieldSpecified As Boolean
    
    Private groupIDField As String
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property companyKbn() As String
        Get
            Return Me.companyKbnField
        End Get
        Set
            Me.companyKbnField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property companyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property companyNameRuby() As String
        Get
            Return Me.companyNameRubyField
        End Get
        Set
            Me.companyNameRubyField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property employeeCount() As Integer
        Get
            Return Me.employeeCountField
        End Get
        Set
            Me.employeeCountField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property employeeCountSpecified() As Boolean
        Get
            Return Me.employeeCountFieldSpecified
        End Get
        Set
            Me.employeeCountFieldSpecified = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property groupID() As String
        Get
            Return Me.groupIDField
        End Get
        Set
            Me.groupIDField = value
        End Set
    End Property
End Class

''' <summary>
''' resultData is the shared base for the result types listed in its XmlInclude attributes. The
''' eight XmlInclude attributes tell XmlSerializer about each derived type ahead of time. A new
''' subclass returned through a member declared as resultData has to be listed here as well;
''' otherwise serializing it fails with an unexpected-type error, and incoming xsi:type values
''' naming it cannot be read.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/"),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(bonusResultData)),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(companyList)),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(companyInfo)),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(nenPdfData)),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(employeeType)),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(employeeList)),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(payResultData)),  _
 Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(appliUseInfo))>  _
Public Class resultData
    
    ''' <summary>
    ''' returnCD and returnMsg are plain strings with no checking. Their values are whatever the
    ''' service sends, and both are omitted from the XML when Nothing.
    ''' </summary>
    Private returnCDField As String
    
    Private returnMsgField As String
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property returnCD() As String
        Get
            Return Me.returnCDField
        End Get
        Set
            Me.returnCDField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property returnMsg() As String
        Get
            Return Me.returnMsgField
        End Get
        Set
            Me.returnMsgField = value
        End Set
    End Property
End Class

''' <summary>
''' bonusResultData returns only an array of bonusHeader rows with the base return fields, unlike
''' bonusData, which also carries detail rows and period values.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class bonusResultData
    Inherits resultData
    
    Private bonusHeaderField() As bonusHeader
    
    ''' <summary>
    ''' Writes one bonusHeader element per entry directly under the result element. Callers should
    ''' allow for both a Nothing array and Nothing items, since IsNullable is True.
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
End Class

''' <summary>
''' employeeList wraps an array of employee records with the base return fields.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class employeeList
    Inherits resultData
    
    Private employeesField() As employee
    
    ''' <summary>
    ''' The attribute names each repeated element employees, so one employee record appears per
    ''' employees element, with no outer wrapper.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlElementAttribute("employees", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property employees() As employee()
        Get
            Return Me.employeesField
        End Get
        Set
            Me.employeesField = value
        End Set
    End Property
End Class

''' <summary>
''' payResultData mirrors bonusResultData for pay: base return fields plus a flattened payHeader
''' array, the same element type that payData carries.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class payResultData
    Inherits resultData
    
    Private payHeaderField() As payHeader
    
    <Global.System.Xml.Serialization.XmlElementAttribute("payHeader", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
    Public Property payHeader() As payHeader()
        Get
            Return Me.payHeaderField
        End Get
        Set
            Me.payHeaderField = value
        End Set
    End Property
End Class

''' <summary>
''' appliUseInfo carries a single Boolean on top of the base return fields.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1099.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.cloud.jalnorex.com/")>  _
Public Class appliUseInfo
    Inherits resultData
    
    ''' <summary>
    ''' Because appliUseKbn is a Boolean, a missing element and an explicit False both leave it
    ''' False; only appliUseKbnSpecified tells them apart.
    ''' </summary>
    Private appliUseKbnField As Boolean
    
    Private appliUseKbnFieldSpecified As Boolean
    
    <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property appliUseKbn() As Boolean
        Get
            Return Me.appliUseKbnField
        End Get
        Set
            Me.appliUseKbnField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this True before sending any value, including False, or the appliUseKbn element is left
    ''' out. The serializer sets it True when it reads the element.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property appliUseKbnSpecified() As Boolean
        Get
            Return Me.appliUseKbnFieldSpecified
        End Get
        Set
            Me.appliUseKbnFieldSpecified = value
        End Set
    End Property
End Class
End Namespace
