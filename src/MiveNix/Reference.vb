' Calls a remote SOAP service over HTTP and unpacks its replies into ordinary .NET values. Each
' method on CS_Outlook2019 passes its arguments in declaration order to the base class's Invoke,
' which returns an object array. That array always has the Boolean return value at index 0,
' followed by the ByRef values in the order they are declared, and the method copies them back
' into the caller's variables. No login token is stored here, so the user name and password travel
' with every request. The CompletedEventArgs classes hold the same kind of reply array for
' event-style completion and check for an error or cancellation before any item is read. The
' delegates give the handler signatures for those events.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MiveNix
    
    ''' <summary>
    ''' The MiveNix site's SOAP web service. Every call carries the login, and Url must be set to
    ''' the site's CS_Outlook2019.asmx before the first call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CS_Outlook2019Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class CS_Outlook2019
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            ' Only the base constructor runs, so Url, Timeout and Credentials keep the base class
            ' defaults until the caller assigns them.
            MyBase.New
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ckUserLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ckUserLogin(ByVal strUserName As String, ByVal strPassword As String, ByRef rtnstr As String) As Boolean
            ' Invoke looks up this method by the name string to read its SOAP attribute, so the
            ' string must stay equal to the function name. The current value of the ByRef rtnstr
            ' is placed in the argument array along with the two inputs. If the server replies
            ' with a SOAP fault, Invoke throws a SoapException, the next lines never run, and
            ' rtnstr is left as it was.
            Dim results() As Object = Me.Invoke("ckUserLogin", New Object() {strUserName, strPassword, rtnstr})
            ' Index 1 is the first value after the return value. rtnstr is always overwritten
            ' here, and a missing element becomes Nothing.
            rtnstr = CType(results(1),String)
            ' Index 0 is the web method's return value. CType turns Nothing into False, so a reply
            ' without this element reads as False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFileList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFileList(ByVal strUserName As String, ByVal strPassword As String, ByVal strSearch As String, ByVal Inactive As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            ' Seven items go out in the order the parameters are declared, including whatever the
            ' caller left in the three ByRef slots. strSearch and Inactive are forwarded as
            ' strings with no checking here.
            Dim results() As Object = Me.Invoke("GetFileList", New Object() {strUserName, strPassword, strSearch, Inactive, strReturnCode, strReturn, dsReturnDataSet})
            ' The reply is laid out as {return, code, message, DataSet}. For a reply such as
            ' {True, 0, "x", ds}, the 0 lands here. CType of Nothing to Integer yields 0, so an
            ' absent code cannot be told apart from a real 0.
            strReturnCode = CType(results(1),Integer)
            ' The message sits at index 2 and becomes Nothing if the reply lacks it.
            strReturn = CType(results(2),String)
            ' The DataSet is taken from index 3 by a cast, so the caller receives the object that
            ' was deserialized from the reply. Callers should check for Nothing before reading its
            ' tables.
            dsReturnDataSet = CType(results(3),System.Data.DataSet)
            ' The Boolean is returned last, after every ByRef value has already been assigned, so
            ' the out values are set even when this is False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentTemplates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentTemplates(ByVal strUserName As String, ByVal strPassword As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            ' Besides the login, only the three ByRef slots are sent, so the request carries no
            ' filter argument. The reply uses the same four-slot layout as GetFileList.
            Dim results() As Object = Me.Invoke("GetDocumentTemplates", New Object() {strUserName, strPassword, strReturnCode, strReturn, dsReturnDataSet})
            ' Index 1 is the numeric code. It is 0 when the element is absent.
            strReturnCode = CType(results(1),Integer)
            ' Index 2 is the message text.
            strReturn = CType(results(2),String)
            ' Index 3 holds the templates DataSet, or Nothing.
            dsReturnDataSet = CType(results(3),System.Data.DataSet)
            ' This is the service's Boolean result. Any exception from Invoke skips it and leaves
            ' the ByRef values untouched.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetClosingParties", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClosingParties(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            ' Closing_id is a String in this call and in GetCompleteTasks, but an Integer in
            ' GetTemplateAccess and AddDocument. Callers must convert the id to match each
            ' signature, or the call will not compile with Option Strict on.
            Dim results() As Object = Me.Invoke("GetClosingParties", New Object() {strUserName, strPassword, Closing_id, strReturnCode, strReturn, dsReturnDataSet})
            ' The code is copied from index 1, which is the first slot after the return value.
            strReturnCode = CType(results(1),Integer)
            ' The message is copied from index 2.
            strReturn = CType(results(2),String)
            ' Index 3 is the parties DataSet. It is Nothing if the reply carried none.
            dsReturnDataSet = CType(results(3),System.Data.DataSet)
            ' Index 0 is unboxed to Boolean and returned.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCompleteTasks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompleteTasks(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As String, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            ' This has the same argument shape as GetClosingParties: the login, a String
            ' Closing_id, then three ByRef slots whose current values are included in the argument
            ' array.
            Dim results() As Object = Me.Invoke("GetCompleteTasks", New Object() {strUserName, strPassword, Closing_id, strReturnCode, strReturn, dsReturnDataSet})
            ' The reply layout is {return, code, message, DataSet}, and this reads slot 1.
            strReturnCode = CType(results(1),Integer)
            ' Slot 2 is the message string.
            strReturn = CType(results(2),String)
            ' Slot 3 is the tasks DataSet.
            dsReturnDataSet = CType(results(3),System.Data.DataSet)
            ' The Boolean from slot 0 is returned after all three ByRef values have been written.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTemplateAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTemplateAccess(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal Template_id As Integer, ByRef strReturnCode As Integer, ByRef strReturn As String, ByRef dsReturnDataSet As System.Data.DataSet) As Boolean
            ' Both ids are Integers here, so they are sent as numbers. With the login and the
            ' three ByRef slots, seven items go out in total.
            Dim results() As Object = Me.Invoke("GetTemplateAccess", New Object() {strUserName, strPassword, Closing_id, Template_id, strReturnCode, strReturn, dsReturnDataSet})
            ' The code is read from index 1. The positions are fixed by the order of the ByRef
            ' parameters, so reordering the parameters would shift these indices.
            strReturnCode = CType(results(1),Integer)
            ' Index 2 is the message.
            strReturn = CType(results(2),String)
            ' Index 3 is the access DataSet.
            dsReturnDataSet = CType(results(3),System.Data.DataSet)
            ' The Boolean result comes from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDocument(ByVal strUserName As String, ByVal strPassword As String, ByVal Closing_id As Integer, ByVal DocName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Contents() As Byte, ByVal Extension As String, ByVal DocTemplate As Integer, ByVal IsSecure As String, ByVal CompleteTask As String, ByVal Notes As String, ByVal UserAcess As String, ByVal DocNotify As String, ByVal ConvertPDF As String, ByRef strReturnCode As Integer, ByRef strReturn As String) As Boolean
            ' Fifteen items are sent in declaration order. Contents is serialized as base64 text
            ' because of its XmlElement attribute, so the request grows by about a third over the
            ' raw byte count; 300 bytes become 400 characters. The flag arguments such as IsSecure
            ' and ConvertPDF are plain strings, and no format is enforced here.
            Dim results() As Object = Me.Invoke("AddDocument", New Object() {strUserName, strPassword, Closing_id, DocName, Contents, Extension, DocTemplate, IsSecure, CompleteTask, Notes, UserAcess, DocNotify, ConvertPDF, strReturnCode, strReturn})
            ' The reply has no DataSet, so it has only three slots: {return, code, message}. Index
            ' 1 is the code.
            strReturnCode = CType(results(1),Integer)
            ' Index 2 is the message text.
            strReturn = CType(results(2),String)
            ' Index 0 is returned. Fifteen values go out, but only three come back.
            Return CType(results(0),Boolean)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ckUserLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the whole reply array for one completed call. Every property below reads a fixed
        ''' position from it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope means only code in this assembly can build these arguments, pairing a reply
        ''' array with the error, cancel flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the exception, the cancel flag and the user state that
            ' RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            ' The array reference itself is kept, not a copy, so changes the creator makes to it
            ' afterwards show through the properties.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
                ' cancelled, and TargetInvocationException wrapping Error if it failed. Either way
                ' the array is never read in those cases.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is the login method's Boolean return.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property rtnstr() As String
            Get
                ' Every getter repeats the failure check, so reading any single property is enough
                ' to surface an error.
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the string that the synchronous ckUserLogin returns through rtnstr.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFileListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the reply array for a file search, laid out as {return, code, message,
        ''' DataSet}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly can create an instance.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as given; nothing here checks its length.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' An error or cancellation is turned into an exception here, before index 0 is
                ' touched.
                Me.RaiseExceptionIfNecessary
                ' The Boolean return value is at index 0.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The code is at index 1. Nothing casts to 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message is at index 2.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' The DataSet is at index 3, which matches the order that the synchronous
                ' GetFileList copies back.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFileList201910CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This uses the same four-slot layout as GetFileListCompletedEventArgs: {return, code,
        ''' message, DataSet}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor passes error, cancel and state to the base class, and keeps the reply
        ''' array for the getters.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Each getter first checks for failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean result.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the integer code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the message string.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is the DataSet. An array shorter than four items would throw
                ' IndexOutOfRangeException here.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCompleteTasksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the reply array for the completed-tasks call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The reply array, the error and the cancel flag are supplied together when the call
        ''' finishes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If the call failed, this throws before any slot is read.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is the Boolean result.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the code, matching the index used by the synchronous GetCompleteTasks.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3 is the tasks DataSet.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetTemplateAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the reply array for a template-access check.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept by reference for the getters below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean result.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is the DataSet. Its indices match the copy-back order in
                ' GetTemplateAccess.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class OutlookFileDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds a four-slot reply with the same layout as the file search.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly constructs these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Any error or cancellation is thrown from here instead of returning partial data.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3 is the DataSet.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetClosingPartiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the reply array for the closing-parties call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The reply and its completion state arrive together.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The Boolean return is at index 0.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The code is at index 1. A missing value casts to 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message is at index 2.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' The parties DataSet is at index 3, the same slot the synchronous method reads.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetEmailTemplatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds a four-slot reply: {return, code, message, DataSet}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor stores the array without checking it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is the DataSet.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetClosingEmailPartiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds another four-slot reply with the DataSet last.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly creates these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is the Boolean result.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 3 is the DataSet.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetDocumentTemplatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the reply array for the document-templates call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The error and cancel state go to the base class, and the reply stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is the templates DataSet, matching the synchronous GetDocumentTemplates.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UploadFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This reply has only three slots, {return, code, message}, because there is no DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor pairs the array with the completion state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2 is the message. No fourth slot is read.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CreateEmailCommunicationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds a three-slot reply: {return, code, message}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly constructs these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AddDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This has the same three-slot layout that the synchronous AddDocument copies back.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The reply is stored by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean that AddDocument returns.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 matches the strReturnCode that AddDocument assigns.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 matches the strReturn that AddDocument assigns.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReplaceDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds a three-slot reply: {return, code, message}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The error, cancel flag and state go to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ApplyEmailTemplateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is a ten-slot reply. The eight values before the code are all strings, so the code
        ''' and message sit at the end rather than at indices 1 and 2.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept as given. Its length must be at least ten for the last getters to
        ''' work.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean result.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property EmailSubject() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the subject text.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property EmailBody() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the body text.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property CompletedTasks() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is CompletedTasks, returned as a single string rather than a DataSet.
                Return CType(Me.results(3),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property EmailTo() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 4 is EmailTo.
                Return CType(Me.results(4),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property EmailCC() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 5 is EmailCC.
                Return CType(Me.results(5),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property AdditionalEmails() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 6 is AdditionalEmails.
                Return CType(Me.results(6),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property AttachmentList() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 7 is AttachmentList, again one string.
                Return CType(Me.results(7),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The code is at index 8 here, unlike the index 1 used by the four-slot replies;
                ' in {True, "s", "b", "t", "to", "cc", "add", "att", 0, "ok"} it is the 0.
                Return CType(Me.results(8),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message is at index 9, the last slot.
                Return CType(Me.results(9),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFileDocumentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds a four-slot reply: {return, code, message, DataSet}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly creates these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property dsReturnDataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is the documents DataSet.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetDocumentContentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The byte content comes right after the return value, which pushes the code and message
        ''' to indices 2 and 3.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The reply array is stored by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property DocContent() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 is the document bytes. The array is returned as is, so a caller that
                ' edits it changes what later reads see.
                Return CType(Me.results(1),Byte())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 is the code. In {True, bytes, 0, "ok"} that is the 0.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 3 is the message.
                Return CType(Me.results(3),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CheckTLSEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is a two-slot reply, {return, message}, with no numeric code.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor pairs the array with the completion state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message is at index 1 here, because this reply carries no code slot.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendEmailCommunicationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds a three-slot reply: {return, code, message}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly constructs these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is the Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturnCode() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the code.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strReturn() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2 is the message.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendErrorRptCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the Boolean return is exposed from this reply array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The error and cancel state go to the base class, and the one-slot reply stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result is the only way this class surfaces a failure or cancellation as
                ' an exception.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the whole result. A reply array with no items would throw
                ' IndexOutOfRangeException here.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub AddDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As AddDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub ApplyEmailTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As ApplyEmailTemplateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub CheckTLSEmailCompletedEventHandler(ByVal sender As Object, ByVal e As CheckTLSEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub CreateEmailCommunicationCompletedEventHandler(ByVal sender As Object, ByVal e As CreateEmailCommunicationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetClosingEmailPartiesCompletedEventHandler(ByVal sender As Object, ByVal e As GetClosingEmailPartiesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetClosingPartiesCompletedEventHandler(ByVal sender As Object, ByVal e As GetClosingPartiesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetCompleteTasksCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompleteTasksCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetDocumentContentCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentContentCompletedEventArgs)
    
End Namespace
