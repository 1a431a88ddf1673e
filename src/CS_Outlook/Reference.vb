Option Strict On
Option Explicit On


Namespace CS_Outlook
    
    ''' <summary>
    ''' Wrapped request for GetFileList. The wrapper name and namespace must match what the service
    ''' expects, or it will not recognise the message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetFileList", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetFileListRequest
        
        ''' <summary>
        ''' Order fixes the element sequence inside the wrapper. Renumbering or inserting a member
        ''' changes the body the service reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public strSearch As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public Inactive As String
        
        ''' <summary>
        ''' strReturnCode, strReturn and dsReturnDataSet are sent in the request and come back in
        ''' GetFileListResponse under the same names, so the operation treats them as in/out values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public strReturnCode As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public strReturn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=6)>  _
        Public dsReturnDataSet As System.Data.DataSet
        
        ''' <summary>
        ''' Leaves every field at its default: Nothing for the strings and DataSet, 0 for
        ''' strReturnCode. The caller must fill them before sending.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each argument goes to the field of the same name, in the same sequence as the Order
        ''' values.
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
    ''' Response for GetFileList. The Boolean result comes first (Order 0), ahead of the three
    ''' returned values.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetFileListResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetFileListResponse
        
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
        
        ''' <summary>
        ''' Argument order follows the Order values, with the result first.
        ''' </summary>
        Public Sub New(ByVal GetFileListResult As Boolean, ByVal strReturnCode As Integer, ByVal strReturn As String, ByVal dsReturnDataSet As System.Data.DataSet)
            MyBase.New
            Me.GetFileListResult = GetFileListResult
            Me.strReturnCode = strReturnCode
            Me.strReturn = strReturn
            Me.dsReturnDataSet = dsReturnDataSet
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request for GetCompleteTasks. It has the same credential and in/out layout as
    ''' GetFileList, with Closing_id in place of the search fields.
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
        ''' Closing_id is a String here but an Integer in GetTemplateAccessRequest. Each type must
        ''' stay as declared for its own operation, or the service cannot read the value.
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
    ''' Response for GetCompleteTasks: the Boolean result first, then the three returned values.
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
    ''' Wrapped request for GetTemplateAccess. The closing and template are identified by integer
    ''' ids at Order 2 and 3.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetTemplateAccess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetTemplateAccessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public strUserName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public strPassword As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public Closing_id As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public Template_id As Integer
        
        ''' <summary>
        ''' Order 4 to 6 carry the same three in/out values as the other requests, placed after the
        ''' two ids.
        ''' </summary>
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
    ''' Response for GetTemplateAccess. Its layout matches the other two responses, with the result
    ''' at Order 0.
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
    
End Namespace
