' Stand-in for the MiveNix site's SOAP web service, which can't be had here. It answers SOAP 1.1
' posts to .../CS_Outlook2019.asmx and .../CS_Outlook.asmx for the operations the program calls:
' ckUserLogin, GetFileList, GetDocumentTemplates, GetClosingParties, GetCompleteTasks,
' GetTemplateAccess and AddDocument. Its data is MiveNixData.xml beside it; AddDocument saves the
' document's bytes under Documents\ beside it and writes the data back.
' Start: mono MiveNixService.exe [prefix], prefix defaulting to http://localhost:8080/
Imports System.Net
Imports System.Text

Module Program
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const ServiceNs As String = "http://tempuri.org/"

    Dim DataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MiveNixData.xml")
    Dim Data As DataSet

    Sub Main(args As String())
        Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:8080/")
        Data = NewData()
        Data.ReadXml(DataFile, XmlReadMode.IgnoreSchema)
        Data.AcceptChanges()
        Dim listener As New HttpListener
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Listening on " & prefix)
        Do
            Dim context = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString)
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' The tables of MiveNixData.xml, with their column types.
    ''' </summary>
    Function NewData() As DataSet
        Dim ds As New DataSet("MiveNixData")
        AddTable(ds, "User", "UserName", "Password")
        AddTable(ds, "File", "Closing_id:Int32", "PrimaryDisplay", "General_File_Nbr", "Closed")
        AddTable(ds, "Template", "Document_Template_Id:Int32", "DocumentTemplate", "FileFriendlyName", "Fax_Notify", "Secure", "Category", "LinkEvent")
        AddTable(ds, "Party", "Closing_id:Int32", "UserId:Int32", "Name2", "InternalRole:Boolean")
        AddTable(ds, "Task", "Closing_id:Int32", "Closing_Event_id:Int32", "Title", "Done")
        AddTable(ds, "TemplateAccess", "Document_Template_Id:Int32", "UserId:Int32")
        AddTable(ds, "Document", "Document_Id:Int32", "UserName", "Closing_id:Int32", "DocName", "Extension", "DocTemplate:Int32", "IsSecure", "CompleteTask", "Notes", "UserAcess", "DocNotify", "ConvertPDF", "StoredFile")
        Return ds
    End Function

    Sub AddTable(ds As DataSet, name As String, ParamArray columns As String())
        Dim table = ds.Tables.Add(name)
        For Each column In columns
            Dim parts = column.Split(":"c)
            table.Columns.Add(parts(0), Type.GetType("System." & If(parts.Length > 1, parts(1), "String")))
        Next
    End Sub

    Sub Answer(context As HttpListenerContext)
        Dim path = context.Request.Url.AbsolutePath
        If context.Request.HttpMethod <> "POST" OrElse Not (path.EndsWith("/CS_Outlook2019.asmx", StringComparison.OrdinalIgnoreCase) OrElse path.EndsWith("/CS_Outlook.asmx", StringComparison.OrdinalIgnoreCase)) Then
            context.Response.StatusCode = 404
            Exit Sub
        End If
        Dim request As New XmlDocument
        request.Load(context.Request.InputStream)
        Dim call_ As XmlElement = request.GetElementsByTagName("Body", SoapNs)(0).SelectSingleNode("*")
        Dim results As New List(Of KeyValuePair(Of String, Object))
        Dim ok As Boolean = Invoke(call_, results)

        Dim body As New MemoryStream
        Using w = XmlWriter.Create(body, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteStartElement("Body", SoapNs)
            w.WriteStartElement(call_.LocalName & "Response", ServiceNs)
            w.WriteElementString(call_.LocalName & "Result", ServiceNs, If(ok, "true", "false"))
            For Each result In results
                w.WriteStartElement(result.Key, ServiceNs)
                If TypeOf result.Value Is DataSet Then
                    ' As an .asmx service sends a DataSet: its schema, then the rows as a DiffGram.
                    Dim ds As DataSet = result.Value
                    ds.WriteXmlSchema(w)
                    ds.WriteXml(w, XmlWriteMode.DiffGram)
                Else
                    w.WriteString(CStr(result.Value))
                End If
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body.ToArray(), 0, CInt(body.Length))
    End Sub

    ''' <summary>
    ''' Runs one operation. Its by-reference values go into results in the order the client reads
    ''' them; the return value is the operation's Boolean result.
    ''' </summary>
    Function Invoke(call_ As XmlElement, results As List(Of KeyValuePair(Of String, Object))) As Boolean
        Dim arg = Function(name As String) As String
                      Dim node = call_.SelectSingleNode("*[local-name()='" & name & "']")
                      Return If(node Is Nothing, "", node.InnerText)
                  End Function
        Dim reply = Sub(code As Integer, message As String, ds As DataSet)
                        results.Add(New KeyValuePair(Of String, Object)("strReturnCode", code))
                        results.Add(New KeyValuePair(Of String, Object)("strReturn", message))
                        If ds IsNot Nothing Then results.Add(New KeyValuePair(Of String, Object)("dsReturnDataSet", ds))
                    End Sub
        Dim userName = arg("strUserName")
        Dim loggedIn = Data.Tables("User").Rows.Cast(Of DataRow).Any(Function(u) u("UserName") = userName AndAlso u("Password") = arg("strPassword"))
        If call_.LocalName = "ckUserLogin" Then
            results.Add(New KeyValuePair(Of String, Object)("rtnstr", If(loggedIn, "Login valid", "Invalid username or password")))
            Return loggedIn
        End If
        If Not loggedIn Then
            reply(-1, "Invalid username or password", Nothing)
            Return False
        End If
        Dim closing = Val(arg("Closing_id"))
        Select Case call_.LocalName
            Case "GetFileList"
                Dim search = arg("strSearch")
                Dim showClosed = arg("Inactive") = "Y"
                reply(0, "", Pick("File", Function(r) (showClosed OrElse r("Closed") <> "Y") AndAlso
                    (r("General_File_Nbr").ToString.Contains(search) OrElse r("PrimaryDisplay").ToString.Contains(search))))
            Case "GetDocumentTemplates"
                reply(0, "", Pick("Template", Function(r) True))
            Case "GetClosingParties"
                reply(0, "", Pick("Party", Function(r) r("Closing_id") = closing))
            Case "GetCompleteTasks"
                reply(0, "", Pick("Task", Function(r) r("Closing_id") = closing AndAlso r("Done") <> "Y"))
            Case "GetTemplateAccess"
                Dim template = Val(arg("Template_id"))
                Dim granted = Data.Tables("TemplateAccess").Rows.Cast(Of DataRow).Where(Function(g) g("Document_Template_Id") = template).Select(Function(g) CInt(g("UserId"))).ToList()
                reply(0, "", Pick("Party", Function(r) r("Closing_id") = closing AndAlso granted.Contains(r("UserId"))))
            Case "AddDocument"
                If Not Data.Tables("File").Rows.Cast(Of DataRow).Any(Function(r) r("Closing_id") = closing) Then
                    reply(-2, "No such file", Nothing)
                    Return False
                End If
                Dim docs = Data.Tables("Document")
                Dim id As Integer = 1 + docs.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Document_Id"))).DefaultIfEmpty(0).Max()
                Dim folder = Path.Combine(Path.GetDirectoryName(DataFile), "Documents")
                Directory.CreateDirectory(folder)
                Dim stored = Path.Combine(folder, id & arg("Extension"))
                File.WriteAllBytes(stored, Convert.FromBase64String(arg("Contents")))
                docs.Rows.Add(id, userName, closing, arg("DocName"), arg("Extension"), Val(arg("DocTemplate")), arg("IsSecure"), arg("CompleteTask"),
                              arg("Notes"), arg("UserAcess"), arg("DocNotify"), arg("ConvertPDF"), stored)
                For Each task As DataRow In Data.Tables("Task").Rows
                    If task("Closing_id") = closing AndAlso task("Closing_Event_id").ToString = arg("CompleteTask") Then task("Done") = "Y"
                Next
                Data.WriteXml(DataFile)
                reply(id, "Document added", Nothing)
            Case Else
                reply(-3, "Unknown operation " & call_.LocalName, Nothing)
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' The rows of a table that keep passes, as a DataSet of their own.
    ''' </summary>
    Function Pick(table As String, keep As Func(Of DataRow, Boolean)) As DataSet
        Dim result = Data.Tables(table).Clone()
        For Each row As DataRow In Data.Tables(table).Rows
            If keep(row) Then result.ImportRow(row)
        Next
        Dim ds As New DataSet("NewDataSet")
        ds.Tables.Add(result)
        ds.AcceptChanges()
        Return ds
    End Function
End Module
