' Defines the SOAP message types and the client proxy for the CS_OutlookSoap service contract.
' Every operation except ckUserLogin has a request class and a response class, whose public fields
' form the wrapped message body in their Order sequence. CS_OutlookSoapClient sends these through
' the WCF channel managed by ClientBase, offering for each operation a request-object method, a
' Task-returning Async method and, except for ckUserLogin, a flattened overload with plain
' arguments. The flattened overloads build a request from their arguments, call the request-object
' method through the interface, then copy the response fields back into ByRef arguments and return
' the operation's Boolean result.
Option Strict On
Option Explicit On


Namespace CS_Outlook
    
    ''' <summary>
    ''' Wrapped request for GetFileList: IsWrapped makes all body members travel inside one
    ''' GetFileList element, and DebuggerStepThrough makes the debugger step over this class's
    ''' constructors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetFileList", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetFileListRequest
        
        ''' <summary>
        ''' Order fixes this element's position inside the wrapper element, so renumbering or
        ''' reordering these fields changes the XML sent to the service even when the names stay the
        ''' same.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strSearch As String
        
        ''' <summary>
        ''' Inactive is carried as a string rather than a Boolean, so whatever text the caller
        ''' passes goes out unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public Inactive As String
        
        ''' <summary>
        ''' strReturnCode, strReturn and dsReturnDataSet are sent in the request as well as returned
        ''' in GetFileListResponse; the flattened GetFileList overload fills them from its ByRef
        ''' arguments, so whatever the caller's variables hold before the call is transmitted.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public strReturn As String
        
        ''' <summary>
        ''' The flattened overload passes the caller's ByRef DataSet here, so it is Nothing unless
        ''' the caller supplied one.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=6)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        ''' <summary>
        ''' The parameterless constructor leaves every field at its default, Nothing for strings and
        ''' the DataSet and 0 for strReturnCode, and is the one the flattened client overload uses
        ''' before setting the fields one by one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns each argument to the field of the same name; the Me prefix is required because
        ''' the parameters shadow the fields.
        ''' </summary>
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal strSearch As String, ByVal Inactive As String, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.strSearch = strSearch
            Me.Inactive = Inactive
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped response for GetFileList: the body arrives inside a GetFileListResponse element and
    ''' its four children are mapped back onto these fields by name and Order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetFileListResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetFileListResponse
        
        ''' <summary>
        ''' GetFileListResult comes first, ahead of the output values, and becomes the Boolean
        ''' return value of the flattened GetFileList overload.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public GetFileListResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetFileListResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.GetFileListResult = GetFileListResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for GetCompleteTasks; same credential-first layout as GetFileListRequest but
    ''' with Closing_id in place of the search fields, so the output members move to Order 3 to 5.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetCompleteTasks", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetCompleteTasksRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        ''' <summary>
        ''' Closing_id is a String here and in GetClosingPartiesRequest but an Integer in
        ''' GetTemplateAccessRequest, CreateEmailCommunicationRequest and AddDocumentRequest, so a
        ''' numeric id must be turned into text before calling this operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public Closing_id As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As String, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.Closing_id = Closing_id
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for GetCompleteTasks; GetCompleteTasksResult becomes the flattened overload's
    ''' return value and the other three fields are copied into its ByRef arguments.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetCompleteTasksResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetCompleteTasksResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public GetCompleteTasksResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetCompleteTasksResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.GetCompleteTasksResult = GetCompleteTasksResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for GetTemplateAccess, the one request that takes two numeric ids; both are
    ''' Integer and stay 0 when the parameterless constructor is used and they are not set.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetTemplateAccess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetTemplateAccessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        ''' <summary>
        ''' Closing_id is an Integer in this request, unlike the String used by GetCompleteTasks and
        ''' GetClosingParties.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public Closing_id As Integer
        
        ''' <summary>
        ''' Template_id follows Closing_id at Order 3; because both are Integer, swapped arguments
        ''' in the flattened overload compile without complaint and simply send the two ids in each
        ''' other's places.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public Template_id As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=6)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal Template_id As Integer, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.Closing_id = Closing_id
            Me.Template_id = Template_id
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for GetTemplateAccess; like the other data responses it carries a Boolean result
    ''' plus a return code, a message and a DataSet.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetTemplateAccessResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetTemplateAccessResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public GetTemplateAccessResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetTemplateAccessResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.GetTemplateAccessResult = GetTemplateAccessResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for GetClosingParties; its field layout matches GetCompleteTasksRequest
    ''' exactly, differing only in the wrapper element name and the operation it is sent to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetClosingParties", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetClosingPartiesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        ''' <summary>
        ''' Closing_id is text here, as in GetCompleteTasksRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public Closing_id As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As String, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.Closing_id = Closing_id
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for GetClosingParties; the four fields are copied to the flattened overload's
    ''' return value and ByRef arguments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetClosingPartiesResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetClosingPartiesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public GetClosingPartiesResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetClosingPartiesResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.GetClosingPartiesResult = GetClosingPartiesResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for GetDocumentTemplates; apart from the credentials it holds only the
    ''' output members, so the operation takes no filter and its outputs start at Order 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetDocumentTemplates", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetDocumentTemplatesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for GetDocumentTemplates, with the same Boolean, code, message and DataSet shape as
    ''' the other data responses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetDocumentTemplatesResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetDocumentTemplatesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public GetDocumentTemplatesResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetDocumentTemplatesResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.GetDocumentTemplatesResult = GetDocumentTemplatesResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for UploadFile; the file travels as a byte array alongside identifying
    ''' strings, and neither this request nor its response has a DataSet member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UploadFile", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UploadFileRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        ''' <summary>
        ''' FileNumber and DocumentId are strings, so the client performs no numeric check before
        ''' sending.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public FileNumber As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public DocumentId As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public DocumentName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public DocumentExtension As String
        
        ''' <summary>
        ''' DocumentTemplate is a String here, while AddDocumentRequest sends its template as the
        ''' Integer DocTemplate.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=6)>  _
        Public DocumentTemplate As String
        
        ''' <summary>
        ''' The base64Binary data type makes the XmlSerializer write the bytes as one base64 text
        ''' element, which grows the size by a third: 300,000 bytes become 400,000 characters. Only
        ''' the array reference is stored, so changing the caller's array before the send changes
        ''' what is uploaded.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=7), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public objFile() As Byte
        
        ''' <summary>
        ''' The output members sit at Order 8 and 9, after the file bytes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=8)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=9)>  _
        Public strReturn As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal FileNumber As String, ByVal DocumentId As String, ByVal DocumentName As String, ByVal DocumentExtension As String, ByVal DocumentTemplate As String, ByVal objFile() As Byte, ByVal strReturnCode As Integer, ByVal strReturn As String)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.FileNumber = FileNumber
            Me.DocumentId = DocumentId
            Me.DocumentName = DocumentName
            Me.DocumentExtension = DocumentExtension
            Me.DocumentTemplate = DocumentTemplate
            Me.objFile = objFile
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
        End Sub
    End Class
    
    ''' <summary>
    ''' UploadFile's response has only the Boolean result, the return code and the message; no
    ''' DataSet comes back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UploadFileResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UploadFileResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public UploadFileResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UploadFileResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String)
            MyBase.New
            Me.UploadFileResult = UploadFileResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for CreateEmailCommunication, carrying an email's subject, date, body and
    ''' related settings as thirteen members ordered 0 to 12.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="CreateEmailCommunication", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class CreateEmailCommunicationRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public Closing_id As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public EmailSubject As String
        
        ''' <summary>
        ''' EmailDate is a String, so its format is whatever the caller produces; nothing here
        ''' parses or validates it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public EmailDate As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public EmailBody As String
        
        ''' <summary>
        ''' IsSecure and UserAcess are strings, not Booleans, and are passed through unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=6)>  _
        Public IsSecure As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=7)>  _
        Public UserAcess As String
        
        ''' <summary>
        ''' DocList and AddtionalEmails are each a single string; any list structure inside them is
        ''' set by the caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=8)>  _
        Public DocList As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=9)>  _
        Public AddtionalEmails As String
        
        ''' <summary>
        ''' CompleteTask is an Integer here but a String in AddDocumentRequest, so a value shared
        ''' between the two operations needs converting.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=10)>  _
        Public CompleteTask As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=11)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=12)>  _
        Public strReturn As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal EmailSubject As String, ByVal EmailDate As String, ByVal EmailBody As String, ByVal IsSecure As String, ByVal UserAcess As String, ByVal DocList As String, ByVal AddtionalEmails As String, ByVal CompleteTask As Integer, ByVal strReturnCode As Integer, ByVal strReturn As String)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.Closing_id = Closing_id
            Me.EmailSubject = EmailSubject
            Me.EmailDate = EmailDate
            Me.EmailBody = EmailBody
            Me.IsSecure = IsSecure
            Me.UserAcess = UserAcess
            Me.DocList = DocList
            Me.AddtionalEmails = AddtionalEmails
            Me.CompleteTask = CompleteTask
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for CreateEmailCommunication, holding only the Boolean result, the return code and
    ''' the message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="CreateEmailCommunicationResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class CreateEmailCommunicationResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public CreateEmailCommunicationResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal CreateEmailCommunicationResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String)
            MyBase.New
            Me.CreateEmailCommunicationResult = CreateEmailCommunicationResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for AddDocument, the largest message: credentials, closing id, document
    ''' bytes and metadata plus several string settings, fifteen members ordered 0 to 14.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AddDocument", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AddDocumentRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public Closing_id As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public DocName As String
        
        ''' <summary>
        ''' Contents goes out as base64 text like UploadFileRequest.objFile, but it sits at Order 4,
        ''' before Extension, whereas UploadFile places its bytes after all of its strings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4), _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Contents() As Byte
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public Extension As String
        
        ''' <summary>
        ''' DocTemplate is numeric here, while UploadFileRequest's DocumentTemplate is a String.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=6)>  _
        Public DocTemplate As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=7)>  _
        Public IsSecure As String
        
        ''' <summary>
        ''' CompleteTask is a String in this request, unlike the Integer in
        ''' CreateEmailCommunicationRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=8)>  _
        Public CompleteTask As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=9)>  _
        Public Notes As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=10)>  _
        Public UserAcess As String
        
        ''' <summary>
        ''' DocNotify and ConvertPDF are strings sent exactly as given; no conversion happens on the
        ''' client.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=11)>  _
        Public DocNotify As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=12)>  _
        Public ConvertPDF As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=13)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=14)>  _
        Public strReturn As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal DocName As String, ByVal Contents() As Byte, ByVal Extension As String, ByVal DocTemplate As Integer, ByVal IsSecure As String, ByVal CompleteTask As String, ByVal Notes As String, ByVal UserAcess As String, ByVal DocNotify As String, ByVal ConvertPDF As String, ByVal strReturnCode As Integer, ByVal strReturn As String)
            MyBase.New
            Me.strUserName = strUserName
            Me.strPassword = strPassword
            Me.Closing_id = Closing_id
            Me.DocName = DocName
            Me.Contents = Contents
            Me.Extension = Extension
            Me.DocTemplate = DocTemplate
            Me.IsSecure = IsSecure
            Me.CompleteTask = CompleteTask
            Me.Notes = Notes
            Me.UserAcess = UserAcess
            Me.DocNotify = DocNotify
            Me.ConvertPDF = ConvertPDF
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for AddDocument, holding only the Boolean result, the return code and the message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AddDocumentResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AddDocumentResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public AddDocumentResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strReturn As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal AddDocumentResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String)
            MyBase.New
            Me.AddDocumentResult = AddDocumentResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
        End Sub
    End Class
    
    ''' <summary>
    ''' Client proxy: ClientBase supplies the channel and its lifetime, and each method here
    ''' forwards to MyBase.Channel or, for the flattened overloads, packs arguments into a request
    ''' first. One instance holds one channel, and after a communication fault that channel carries
    ''' no further calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CS_OutlookSoapClient
        Inherits System.ServiceModel.ClientBase(Of CS_Outlook.CS_OutlookSoap)
        Implements CS_Outlook.CS_OutlookSoap
        
        '''<summary>
        '''Initializes a new instance of the CS_OutlookSoapClient class.
        '''</summary>
        Public Sub New()
            ' Uses the client endpoint configured for the CS_OutlookSoap contract in the
            ' application configuration.
            MyBase.New
        End Sub
        
        '''<summary>
        '''Initializes a new instance of the CS_OutlookSoapClient class.
        '''</summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Picks the configured endpoint whose name matches endpointConfigurationName.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        '''<summary>
        '''Initializes a new instance of the CS_OutlookSoapClient class.
        '''</summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Takes the binding and behaviours from the named configuration but sends to
            ' remoteAddress instead of the configured address.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<summary>
        '''Initializes a new instance of the CS_OutlookSoapClient class.
        '''</summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Same as the string overload, but the address is given as an EndpointAddress object.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<summary>
        '''Initializes a new instance of the CS_OutlookSoapClient class.
        '''</summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Needs no configuration entry, because the binding and the address come entirely from
            ' the caller.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' ckUserLogin takes its two arguments directly, with no request or response classes, and
        ''' returns the service's Boolean; the channel is created on the first access to Channel.
        ''' </summary>
        Public Function ckUserLogin(ByVal strUserName As String, ByVal strPassword As String) As Boolean Implements CS_Outlook.CS_OutlookSoap.ckUserLogin
            Return MyBase.Channel.ckUserLogin(strUserName, strPassword)
        End Function
        
        ''' <summary>
        ''' Task-returning variant; the call is not awaited here, so any exception surfaces when the
        ''' caller awaits the Task.
        ''' </summary>
        Public Function ckUserLoginAsync(ByVal strUserName As String, ByVal strPassword As String) As System.Threading.Tasks.Task(Of Boolean) Implements CS_Outlook.CS_OutlookSoap.ckUserLoginAsync
            Return MyBase.Channel.ckUserLoginAsync(strUserName, strPassword)
        End Function
        
        ''' <summary>
        ''' Request-object form that implements the interface member; EditorBrowsable Advanced hides
        ''' it from the default completion lists, so the flattened overload shows first.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetFileList(ByVal request As CS_Outlook.GetFileListRequest) As CS_Outlook.GetFileListResponse Implements CS_Outlook.CS_OutlookSoap.GetFileList
            Return MyBase.Channel.GetFileList(request)
        End Function
        
        ''' <summary>
        ''' Flattened GetFileList in which strReturnCode, strReturn and dsReturnDataSet are in/out.
        ''' For example, a caller passing 0, Nothing and Nothing sends those values and then
        ''' receives the service's code, message and DataSet, and the method returns
        ''' GetFileListResult.
        ''' </summary>
        Public Function GetFileList(ByVal strUserName As String, ByVal strPassword As String, ByVal strSearch As String, ByVal Inactive As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            Dim inValue As CS_Outlook.GetFileListRequest = New CS_Outlook.GetFileListRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.strSearch = strSearch
            inValue.Inactive = Inactive
            ' The ByRef values are copied into the request before the call, so any stale value
            ' left in the caller's variables is transmitted.
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            inValue.dsReturnDataSet = dsReturnDataSet
            ' Casting Me to the interface calls the request-object implementation above, so both
            ' forms reach Channel through one path.
            Dim retVal As CS_Outlook.GetFileListResponse = CType(Me,CS_Outlook.CS_OutlookSoap).GetFileList(inValue)
            ' Outputs are assigned only after the call returns; if it throws, the caller's ByRef
            ' variables keep their earlier values.
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            dsReturnDataSet = retVal.dsReturnDataSet
            Return retVal.GetFileListResult
        End Function
        
        ''' <summary>
        ''' The async form exists only for request objects; callers read strReturnCode, strReturn
        ''' and dsReturnDataSet from the awaited response instead of from ByRef arguments.
        ''' </summary>
        Public Function GetFileListAsync(ByVal request As CS_Outlook.GetFileListRequest) As System.Threading.Tasks.Task(Of CS_Outlook.GetFileListResponse) Implements CS_Outlook.CS_OutlookSoap.GetFileListAsync
            Return MyBase.Channel.GetFileListAsync(request)
        End Function
        
        ''' <summary>
        ''' Request-object GetCompleteTasks, hidden from the default completion lists in favour of
        ''' the flattened overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCompleteTasks(ByVal request As CS_Outlook.GetCompleteTasksRequest) As CS_Outlook.GetCompleteTasksResponse Implements CS_Outlook.CS_OutlookSoap.GetCompleteTasks
            Return MyBase.Channel.GetCompleteTasks(request)
        End Function
        
        ''' <summary>
        ''' Flattened GetCompleteTasks; Closing_id is taken as a String to match the request field,
        ''' with the same in/out handling as GetFileList.
        ''' </summary>
        Public Function GetCompleteTasks(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            Dim inValue As CS_Outlook.GetCompleteTasksRequest = New CS_Outlook.GetCompleteTasksRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.Closing_id = Closing_id
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            inValue.dsReturnDataSet = dsReturnDataSet
            ' Routed through the interface to the request-object method; the three outputs are
            ' copied back only when the call returns normally.
            Dim retVal As CS_Outlook.GetCompleteTasksResponse = CType(Me,CS_Outlook.CS_OutlookSoap).GetCompleteTasks(inValue)
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            dsReturnDataSet = retVal.dsReturnDataSet
            Return retVal.GetCompleteTasksResult
        End Function
        
        ''' <summary>
        ''' Async counterpart that hands back the whole GetCompleteTasksResponse.
        ''' </summary>
        Public Function GetCompleteTasksAsync(ByVal request As CS_Outlook.GetCompleteTasksRequest) As System.Threading.Tasks.Task(Of CS_Outlook.GetCompleteTasksResponse) Implements CS_Outlook.CS_OutlookSoap.GetCompleteTasksAsync
            Return MyBase.Channel.GetCompleteTasksAsync(request)
        End Function
        
        ''' <summary>
        ''' Request-object GetTemplateAccess implementing the interface member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTemplateAccess(ByVal request As CS_Outlook.GetTemplateAccessRequest) As CS_Outlook.GetTemplateAccessResponse Implements CS_Outlook.CS_OutlookSoap.GetTemplateAccess
            Return MyBase.Channel.GetTemplateAccess(request)
        End Function
        
        ''' <summary>
        ''' Flattened GetTemplateAccess; here Closing_id is an Integer and Template_id follows it,
        ''' so passing 42 and 7 in those positions sends Closing_id 42 and Template_id 7.
        ''' </summary>
        Public Function GetTemplateAccess(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal Template_id As Integer, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            Dim inValue As CS_Outlook.GetTemplateAccessRequest = New CS_Outlook.GetTemplateAccessRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.Closing_id = Closing_id
            inValue.Template_id = Template_id
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            inValue.dsReturnDataSet = dsReturnDataSet
            ' Same call-then-copy pattern; the DataSet reference returned by the service replaces
            ' whatever the caller passed in.
            Dim retVal As CS_Outlook.GetTemplateAccessResponse = CType(Me,CS_Outlook.CS_OutlookSoap).GetTemplateAccess(inValue)
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            dsReturnDataSet = retVal.dsReturnDataSet
            Return retVal.GetTemplateAccessResult
        End Function
        
        ''' <summary>
        ''' Async counterpart that hands back the whole GetTemplateAccessResponse.
        ''' </summary>
        Public Function GetTemplateAccessAsync(ByVal request As CS_Outlook.GetTemplateAccessRequest) As System.Threading.Tasks.Task(Of CS_Outlook.GetTemplateAccessResponse) Implements CS_Outlook.CS_OutlookSoap.GetTemplateAccessAsync
            Return MyBase.Channel.GetTemplateAccessAsync(request)
        End Function
        
        ''' <summary>
        ''' Request-object GetClosingParties implementing the interface member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetClosingParties(ByVal request As CS_Outlook.GetClosingPartiesRequest) As CS_Outlook.GetClosingPartiesResponse Implements CS_Outlook.CS_OutlookSoap.GetClosingParties
            Return MyBase.Channel.GetClosingParties(request)
        End Function
        
        ''' <summary>
        ''' Flattened GetClosingParties with a String Closing_id, matching GetCompleteTasks argument
        ''' for argument.
        ''' </summary>
        Public Function GetClosingParties(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            Dim inValue As CS_Outlook.GetClosingPartiesRequest = New CS_Outlook.GetClosingPartiesRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.Closing_id = Closing_id
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            inValue.dsReturnDataSet = dsReturnDataSet
            ' Routed through the interface; the outputs are written back only after a normal
            ' return.
            Dim retVal As CS_Outlook.GetClosingPartiesResponse = CType(Me,CS_Outlook.CS_OutlookSoap).GetClosingParties(inValue)
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            dsReturnDataSet = retVal.dsReturnDataSet
            Return retVal.GetClosingPartiesResult
        End Function
        
        ''' <summary>
        ''' Async counterpart that hands back the whole GetClosingPartiesResponse.
        ''' </summary>
        Public Function GetClosingPartiesAsync(ByVal request As CS_Outlook.GetClosingPartiesRequest) As System.Threading.Tasks.Task(Of CS_Outlook.GetClosingPartiesResponse) Implements CS_Outlook.CS_OutlookSoap.GetClosingPartiesAsync
            Return MyBase.Channel.GetClosingPartiesAsync(request)
        End Function
        
        ''' <summary>
        ''' Request-object GetDocumentTemplates implementing the interface member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetDocumentTemplates(ByVal request As CS_Outlook.GetDocumentTemplatesRequest) As CS_Outlook.GetDocumentTemplatesResponse Implements CS_Outlook.CS_OutlookSoap.GetDocumentTemplates
            Return MyBase.Channel.GetDocumentTemplates(request)
        End Function
        
        ''' <summary>
        ''' Flattened GetDocumentTemplates takes only the credentials as inputs; the remaining three
        ''' arguments are in/out.
        ''' </summary>
        Public Function GetDocumentTemplates(ByVal strUserName As String, ByVal strPassword As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            Dim inValue As CS_Outlook.GetDocumentTemplatesRequest = New CS_Outlook.GetDocumentTemplatesRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            inValue.dsReturnDataSet = dsReturnDataSet
            ' Same call-then-copy pattern as the other data operations.
            Dim retVal As CS_Outlook.GetDocumentTemplatesResponse = CType(Me,CS_Outlook.CS_OutlookSoap).GetDocumentTemplates(inValue)
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            dsReturnDataSet = retVal.dsReturnDataSet
            Return retVal.GetDocumentTemplatesResult
        End Function
        
        Public Function GetDocumentTemplatesAsync(ByVal request As CS_Outlook.GetDocumentTemplatesRequest) As System.Threading.Tasks.Task(Of CS_Outlook.GetDocumentTemplatesResponse) Implements CS_Outlook.CS_OutlookSoap.GetDocumentTemplatesAsync
            Return MyBase.Channel.GetDocumentTemplatesAsync(request)
        End Function
        
        ''' <summary>
        ''' Request-object UploadFile implementing the interface member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UploadFile(ByVal request As CS_Outlook.UploadFileRequest) As CS_Outlook.UploadFileResponse Implements CS_Outlook.CS_OutlookSoap.UploadFile
            Return MyBase.Channel.UploadFile(request)
        End Function
        
        ''' <summary>
        ''' Flattened UploadFile; objFile is passed as an array reference, and only the return code
        ''' and message come back ByRef because the response has no DataSet.
        ''' </summary>
        Public Function UploadFile(ByVal strUserName As String, ByVal strPassword As String, ByVal FileNumber As String, ByVal DocumentId As String, ByVal DocumentName As String, ByVal DocumentExtension As String, ByVal DocumentTemplate As String, ByVal objFile() As Byte, ByRef strReturnCode As Integer, ByRef strReturn As String) As Boolean
            Dim inValue As CS_Outlook.UploadFileRequest = New CS_Outlook.UploadFileRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.FileNumber = FileNumber
            inValue.DocumentId = DocumentId
            inValue.DocumentName = DocumentName
            inValue.DocumentExtension = DocumentExtension
            inValue.DocumentTemplate = DocumentTemplate
            inValue.objFile = objFile
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            ' The upload happens in this one synchronous call, so the calling thread waits until
            ' the service responds or the binding's timeout elapses.
            Dim retVal As CS_Outlook.UploadFileResponse = CType(Me,CS_Outlook.CS_OutlookSoap).UploadFile(inValue)
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            Return retVal.UploadFileResult
        End Function
        
        ''' <summary>
        ''' Async counterpart of UploadFile; the caller's byte array is referenced by the request,
        ''' so leave it unchanged until the Task completes.
        ''' </summary>
        Public Function UploadFileAsync(ByVal request As CS_Outlook.UploadFileRequest) As System.Threading.Tasks.Task(Of CS_Outlook.UploadFileResponse) Implements CS_Outlook.CS_OutlookSoap.UploadFileAsync
            Return MyBase.Channel.UploadFileAsync(request)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CreateEmailCommunication(ByVal request As CS_Outlook.CreateEmailCommunicationRequest) As CS_Outlook.CreateEmailCommunicationResponse Implements CS_Outlook.CS_OutlookSoap.CreateEmailCommunication
            Return MyBase.Channel.CreateEmailCommunication(request)
        End Function
        
        ''' <summary>
        ''' Flattened CreateEmailCommunication; CompleteTask is an Integer here to match its request
        ''' field, and only the return code and message are in/out.
        ''' </summary>
        Public Function CreateEmailCommunication(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal EmailSubject As String, ByVal EmailDate As String, ByVal EmailBody As String, ByVal IsSecure As String, ByVal UserAcess As String, ByVal DocList As String, ByVal AddtionalEmails As String, ByVal CompleteTask As Integer, ByRef strReturnCode As Integer, ByRef strReturn As String) As Boolean
            Dim inValue As CS_Outlook.CreateEmailCommunicationRequest = New CS_Outlook.CreateEmailCommunicationRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.Closing_id = Closing_id
            inValue.EmailSubject = EmailSubject
            inValue.EmailDate = EmailDate
            inValue.EmailBody = EmailBody
            inValue.IsSecure = IsSecure
            inValue.UserAcess = UserAcess
            inValue.DocList = DocList
            inValue.AddtionalEmails = AddtionalEmails
            inValue.CompleteTask = CompleteTask
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            ' Routed through the interface; strReturnCode and strReturn are overwritten only after
            ' a normal return.
            Dim retVal As CS_Outlook.CreateEmailCommunicationResponse = CType(Me,CS_Outlook.CS_OutlookSoap).CreateEmailCommunication(inValue)
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            Return retVal.CreateEmailCommunicationResult
        End Function
        
        Public Function CreateEmailCommunicationAsync(ByVal request As CS_Outlook.CreateEmailCommunicationRequest) As System.Threading.Tasks.Task(Of CS_Outlook.CreateEmailCommunicationResponse) Implements CS_Outlook.CS_OutlookSoap.CreateEmailCommunicationAsync
            Return MyBase.Channel.CreateEmailCommunicationAsync(request)
        End Function
        
        ''' <summary>
        ''' Request-object AddDocument implementing the interface member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AddDocument(ByVal request As CS_Outlook.AddDocumentRequest) As CS_Outlook.AddDocumentResponse Implements CS_Outlook.CS_OutlookSoap.AddDocument
            Return MyBase.Channel.AddDocument(request)
        End Function
        
        ''' <summary>
        ''' Flattened AddDocument with thirteen inputs and two in/out values; CompleteTask is a
        ''' String here, while CreateEmailCommunication takes an Integer.
        ''' </summary>
        Public Function AddDocument(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal DocName As String, ByVal Contents() As Byte, ByVal Extension As String, ByVal DocTemplate As Integer, ByVal IsSecure As String, ByVal CompleteTask As String, ByVal Notes As String, ByVal UserAcess As String, ByVal DocNotify As String, ByVal ConvertPDF As String, ByRef strReturnCode As Integer, ByRef strReturn As String) As Boolean
            Dim inValue As CS_Outlook.AddDocumentRequest = New CS_Outlook.AddDocumentRequest()
            inValue.strUserName = strUserName
            inValue.strPassword = strPassword
            inValue.Closing_id = Closing_id
            inValue.DocName = DocName
            inValue.Contents = Contents
            inValue.Extension = Extension
            inValue.DocTemplate = DocTemplate
            inValue.IsSecure = IsSecure
            inValue.CompleteTask = CompleteTask
            inValue.Notes = Notes
            inValue.UserAcess = UserAcess
            inValue.DocNotify = DocNotify
            inValue.ConvertPDF = ConvertPDF
            inValue.strReturnCode = strReturnCode
            inValue.strReturn = strReturn
            ' Routed through the interface; the outputs are copied back only after the call
            ' returns.
            Dim retVal As CS_Outlook.AddDocumentResponse = CType(Me,CS_Outlook.CS_OutlookSoap).AddDocument(inValue)
            strReturnCode = retVal.strReturnCode
            strReturn = retVal.strReturn
            Return retVal.AddDocumentResult
        End Function
        
        ''' <summary>
        ''' Async AddDocument; the Contents array is referenced by the request, so leave it
        ''' unchanged until the Task completes.
        ''' </summary>
        Public Function AddDocumentAsync(ByVal request As CS_Outlook.AddDocumentRequest) As System.Threading.Tasks.Task(Of CS_Outlook.AddDocumentResponse) Implements CS_Outlook.CS_OutlookSoap.AddDocumentAsync
            Return MyBase.Channel.AddDocumentAsync(request)
        End Function
    End Class
End Namespace
