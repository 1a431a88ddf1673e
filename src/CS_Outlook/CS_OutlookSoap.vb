Namespace CS_Outlook
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="CS_Outlook.CS_OutlookSoap")>  _
    Public Interface CS_OutlookSoap
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ckUserLogin", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ckUserLogin(ByVal strUserName As String, ByVal strPassword As String) As Boolean
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ckUserLogin", ReplyAction:="*")>  _
        Function ckUserLoginAsync(ByVal strUserName As String, ByVal strPassword As String) As System.Threading.Tasks.Task(Of Boolean)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFileList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetFileList(ByVal request As GetFileListRequest) As GetFileListResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFileList", ReplyAction:="*")>  _
        Function GetFileListAsync(ByVal request As GetFileListRequest) As System.Threading.Tasks.Task(Of GetFileListResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetCompleteTasks", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetCompleteTasks(ByVal request As GetCompleteTasksRequest) As GetCompleteTasksResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetCompleteTasks", ReplyAction:="*")>  _
        Function GetCompleteTasksAsync(ByVal request As GetCompleteTasksRequest) As System.Threading.Tasks.Task(Of GetCompleteTasksResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetTemplateAccess", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetTemplateAccess(ByVal request As GetTemplateAccessRequest) As GetTemplateAccessResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetTemplateAccess", ReplyAction:="*")>  _
        Function GetTemplateAccessAsync(ByVal request As GetTemplateAccessRequest) As System.Threading.Tasks.Task(Of GetTemplateAccessResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetClosingParties", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetClosingParties(ByVal request As GetClosingPartiesRequest) As GetClosingPartiesResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetClosingParties", ReplyAction:="*")>  _
        Function GetClosingPartiesAsync(ByVal request As GetClosingPartiesRequest) As System.Threading.Tasks.Task(Of GetClosingPartiesResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetDocumentTemplates", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetDocumentTemplates(ByVal request As GetDocumentTemplatesRequest) As GetDocumentTemplatesResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetDocumentTemplates", ReplyAction:="*")>  _
        Function GetDocumentTemplatesAsync(ByVal request As GetDocumentTemplatesRequest) As System.Threading.Tasks.Task(Of GetDocumentTemplatesResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UploadFile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UploadFile(ByVal request As UploadFileRequest) As UploadFileResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UploadFile", ReplyAction:="*")>  _
        Function UploadFileAsync(ByVal request As UploadFileRequest) As System.Threading.Tasks.Task(Of UploadFileResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CreateEmailCommunication", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateEmailCommunication(ByVal request As CreateEmailCommunicationRequest) As CreateEmailCommunicationResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CreateEmailCommunication", ReplyAction:="*")>  _
        Function CreateEmailCommunicationAsync(ByVal request As CreateEmailCommunicationRequest) As System.Threading.Tasks.Task(Of CreateEmailCommunicationResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/AddDocument", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AddDocument(ByVal request As AddDocumentRequest) As AddDocumentResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/AddDocument", ReplyAction:="*")>  _
        Function AddDocumentAsync(ByVal request As AddDocumentRequest) As System.Threading.Tasks.Task(Of AddDocumentResponse)
        
    End Interface
    
End Namespace
