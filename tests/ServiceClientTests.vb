Imports System.ServiceModel
Imports CS_Document.CS_Outlook

''' <summary>
''' The CS_Outlook service client, built with a binding and the service's address.
''' </summary>
Public Class ServiceClientTests
    Inherits ServiceTest

    <Fact>
    Public Sub TheClientReachesTheService()
        Dim client As New CS_OutlookSoapClient(New BasicHttpBinding, New EndpointAddress(Site.Url & "/CS_Outlook.asmx"))
        Assert.True(client.ckUserLogin(User, Pass))
        Assert.False(client.ckUserLogin(User, "wrong"))

        Dim code As Integer, message As String = Nothing, ds As DataSet = Nothing
        Assert.True(client.GetFileList(User, Pass, "0102", "N", code, message, ds))
        Assert.Equal("2026-0102 O'Neil Refinance - 4 Elm Court", ds.Tables(0).Rows.Cast(Of DataRow).Single()("PrimaryDisplay"))
        Assert.True(client.GetDocumentTemplates(User, Pass, code, message, ds))
        Assert.Equal(2, ds.Tables(0).Rows.Count)
        Assert.True(client.GetClosingParties(User, Pass, "101", code, message, ds))
        Assert.Equal(3, ds.Tables(0).Rows.Count)
        Assert.True(client.GetCompleteTasks(User, Pass, "102", code, message, ds))
        Assert.Equal("Order Appraisal", ds.Tables(0).Rows(0)("Title"))
        Assert.True(client.GetTemplateAccess(User, Pass, 101, 1, code, message, ds))
        Assert.Equal({12, 40}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("UserId"))))

        ' The bytes go up as Base64; code 1 is the new Document_Id, one more than the highest
        ' stored id, with none stored yet.
        Assert.True(client.AddDocument(User, Pass, 102, "Appraisal", {1, 2, 3}, ".pdf", 2, "N", "601", "", "55", "N", "N", code, message))
        Assert.Equal(1, code)
        Assert.Equal("Appraisal", Site.Data().Tables("Document").Rows(0)("DocName"))
        Assert.False(client.GetFileList(User, "wrong", "", "N", code, message, ds))
    End Sub
End Class
