''' <summary>
''' Finding the file, describing the document, publishing it and going on to the next one, against
''' the service stand-in.
''' </summary>
Public Class PublishTests
    Inherits ServiceTest

    ''' <summary>
    ''' Selects only the grid row whose second cell equals the given display and clears every other
    ''' selection, then raises the grid's Click as a user's click on it would.
    ''' </summary>
    Private Sub PickClosing(f As Form1, display As String)
        For Each row As DataGridViewRow In f.DG_FileList.Rows
            row.Selected = row.Cells(1).Value = display
        Next
        RaiseClick(f.DG_FileList)
    End Sub

    ''' <summary>
    ''' Documents to publish together, in one folder as the Open dialog picks them.
    ''' </summary>
    Private Function NewDocuments(ParamArray names As String()) As String()
        ' Each file's text is its own name, so a stored copy can be matched to its source; the
        ' paths come back in the order given.
        Dim folder = NewFolder()
        For Each name In names
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return names.Select(Function(name) Path.Combine(folder, name)).ToArray()
    End Function

    ''' <summary>
    ''' The second cell of each row, in grid order; these are the PrimaryDisplay values the service
    ''' returns for the files.
    ''' </summary>
    Private Function Displays(f As Form1) As List(Of String)
        Return f.DG_FileList.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()
    End Function

    <Fact>
    Public Sub FindTheFile()
        Dim f = OpenWithSite(NewDocument("contract.txt"))
        Assert.True(f.PanelSelectClosing.Visible)
        ' At first only the two open files are listed; the closed 2025 file appears below only
        ' once Show Closed is checked.
        Assert.Equal({"2026-0101 Smith Purchase - 12 Oak Lane", "2026-0102 O'Neil Refinance - 4 Elm Court"}, Displays(f))

        ' The apostrophe, asterisk and unclosed bracket must be taken as plain text: the quoted
        ' name still finds exactly its row, and the second search, which no display contains as
        ' written, gives an empty list rather than an error.
        f.txtSearch.Text = "O'Neil"
        Assert.Equal({"2026-0102 O'Neil Refinance - 4 Elm Court"}, Displays(f))
        f.txtSearch.Text = "Smith*Purchase [1"
        Assert.Empty(Displays(f))

        f.txtSearch.Text = "2025"
        f.cbShowClosed.Checked = True
        Assert.Equal({"2025-0090 Brown Sale - 7 Pine Road"}, Displays(f))

        ' With Show Closed off again, 0101 matches only the Smith file, and clicking Search must
        ' leave exactly that one row.
        f.cbShowClosed.Checked = False
        f.txtSearch.Text = "0101"
        Click(f.btnSearch)
        Assert.Equal(1, f.DG_FileList.Rows.Count)

        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Assert.Equal("Publishing to 2026-0101 Smith Purchase - 12 Oak Lane", f.Text)
        ' Only that file's tasks not yet done are offered, in the service's order, with No Task
        ' Selected added last.
        Assert.Equal({"Receive Signed Contract", "Order Survey", "No Task Selected"}, f.cbCompleteTask1.Items.Cast(Of DataRowView).Select(Function(r) r("Title")))
    End Sub

    <Fact>
    Public Sub TemplateDefaultsDescribeTheDocument()
        Dim f = OpenWithSite(NewDocument("contract.txt"))
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Click(f.btnPubAttachement)
        Assert.True(f.PanelAttachements.Visible)
        ' Before a template is picked the box shows its prompt, and every party of file 101 is
        ' offered for access.
        Assert.Equal("Select Document Template", f.dd_DocTemplate.Text)
        Assert.Equal({"Ann Smith (Buyer)", "Carl Jones (Closer)", "Dana Lee (Lender)"}, f.cbDocAccess1.Items.Cast(Of DataRowView).Select(Function(r) r("Name2")))

        ' Template 1 fills the title, notification, notes, the task to complete and the parties
        ' with access; because it is secure, Secured is checked and locked.
        f.dd_DocTemplate.SelectedValue = 1
        Assert.Equal("Signed Purchase Contract", f.txtAttachTitle1.Text)
        Assert.True(f.cbNotify1.Checked)
        Assert.True(f.cbAttachSecure.Checked)
        Assert.False(f.cbAttachSecure.Enabled)
        Assert.Equal("Contract documents", f.txtNotes1.Text)
        Assert.Equal("Receive Signed Contract", f.cbCompleteTask1.Text)
        ' These two are the parties whose UserIds, 12 and 40, ServiceClientTests gets from
        ' GetTemplateAccess for file 101 and template 1.
        Assert.Equal({"Ann Smith (Buyer)", "Carl Jones (Closer)"}, f.cbDocAccess1.CheckedItems.Cast(Of DataRowView).Select(Function(r) r("Name2")))

        ' A template whose Secure is "N" leaves Secured to the user and keeps the notes.
        f.dd_DocTemplate.SelectedValue = 2
        Assert.Equal("Property Survey", f.txtAttachTitle1.Text)
        Assert.False(f.cbNotify1.Checked)
        Assert.False(f.cbAttachSecure.Checked)
        Assert.True(f.cbAttachSecure.Enabled)
        Assert.Equal("Contract documents", f.txtNotes1.Text)
    End Sub

    <Fact>
    Public Sub UseFileNameKeepsTheTitleAndACheckedPartyForcesSecured()
        ' The setting is changed after the site is saved and before the form opens, so the form
        ' starts with UseFileName on; the title then stays the file name without its extension
        ' when a template is chosen.
        SaveSite(Site)
        CS_Document.My.Settings.UseFileName = True
        Dim f = OpenForm({NewDocument("closing letter.txt")})
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Click(f.btnPubAttachement)
        f.dd_DocTemplate.SelectedValue = 2
        Assert.Equal("closing letter", f.txtAttachTitle1.Text)

        ' Template 0 removes the template's own lock, so Secured here depends only on the checked
        ' parties; item 2 is Dana Lee, whose UserId 41 then shows in the access box.
        f.dd_DocTemplate.SelectedValue = 0
        f.cbDocAccess1.SetItemChecked(2, True)
        ' SetItemChecked raises ItemCheck but not Click, so the click a user would make is raised
        ' by hand.
        RaiseClick(f.cbDocAccess1)
        Assert.True(f.cbAttachSecure.Checked)
        Assert.False(f.cbAttachSecure.Enabled)
        Assert.Equal("41", f.txtDocAccess.Text)

        ' Unchecking the only checked party frees Secured again and clears it.
        f.cbDocAccess1.SetItemChecked(2, False)
        RaiseClick(f.cbDocAccess1)
        Assert.False(f.cbAttachSecure.Checked)
        Assert.True(f.cbAttachSecure.Enabled)
    End Sub

    <Fact>
    Public Sub ContinueRefusesAnEmptyTitleAndBackReturns()
        Dim f = OpenWithSite(NewDocument("contract.txt"))
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Click(f.btnPubAttachement)
        ' A title of only spaces counts as empty: the message appears and the form stays on the
        ' attachment panel.
        f.txtAttachTitle1.Text = "   "
        Assert.Equal({"Enter a document name."}, Messages(Sub() Click(f.btnAttachContinue)))
        Assert.True(f.PanelAttachements.Visible)
        Click(f.btnAttachBack)
        Assert.True(f.PanelSelectClosing.Visible)
    End Sub

    <Fact>
    Public Sub PublishSendsEveryField()
        Dim document = NewDocument("contract.txt", "signed contract")
        Dim f = OpenWithSite(document)
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Click(f.btnPubAttachement)
        f.dd_DocTemplate.SelectedValue = 1
        f.txtNotes1.Text = "Signed by both parties"
        Click(f.btnAttachContinue)
        Assert.True(f.PanelPublish.Visible)
        ' The summary gives the title, a blank line, then indented lines for security, template,
        ' task, notification and format; the notification line ends in a space.
        Assert.Equal("Signed Purchase Contract" & vbCrLf & vbCrLf & "   SECURED" & vbCrLf & "   Template: Purchase Contract" & vbCrLf & "   Complete: Receive Signed Contract" &
                     vbCrLf & "   Sending Notification Email " & vbCrLf & "   Publishing as .txt", f.lblPublishDocs.Text)

        Click(f.btnConfirmPublish)
        Assert.Equal("Publish Complete: Signed Purchase Contract", f.lblPublishResults.Text)
        Assert.Equal(Color.Green, f.lblPublishDocs.ForeColor)
        Dim data = Site.Data()
        Dim doc = data.Tables("Document").Rows(0)
        ' demo is the logged-in user, 101 the Smith file, 501 the Closing_Event_id of Receive
        ' Signed Contract and 12,40 the UserIds of the two checked parties joined by a comma;
        ' ConvertPDF is N because conversion is disabled for a .txt file.
        Assert.Equal({"demo", "101", "Signed Purchase Contract", ".txt", "1", "Y", "501", "Signed by both parties", "12,40", "Y", "N"},
                     {"UserName", "Closing_id", "DocName", "Extension", "DocTemplate", "IsSecure", "CompleteTask", "Notes", "UserAcess", "DocNotify", "ConvertPDF"}.Select(Function(c) doc(c).ToString))
        Assert.Equal("signed contract", File.ReadAllText(doc("StoredFile")))
        Assert.Equal("Y", data.Tables("Task").Select("Closing_Event_id = 501")(0)("Done"))
    End Sub

    <Fact>
    Public Sub WordDocumentsMayBePublishedAsPdf()
        ' The title drops the extension, the extension is sent in lower case, and a Word file
        ' enables PDF conversion.
        Dim f = OpenWithSite(NewDocument("Letter.DOCX"))
        Assert.Equal("Letter", f.txtAttachTitle1.Text)
        Assert.True(f.cbConvertPDF.Enabled)
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Click(f.btnPubAttachement)
        f.cbConvertPDF.Checked = True
        Click(f.btnAttachContinue)
        ' With no template the document is not secured, and the last summary line names PDF
        ' instead of the extension.
        Assert.EndsWith("   NOT SECURED" & vbCrLf & "   Publishing as PDF ", f.lblPublishDocs.Text)
        Click(f.btnConfirmPublish)
        Dim doc = Site.Data().Tables("Document").Rows(0)
        ' With nothing chosen, template and task go as 0, access as empty and notification as N,
        ' while the checked conversion is stored as True.
        Assert.Equal({".docx", "0", "N", "0", "", "N", "True"}, {"Extension", "DocTemplate", "IsSecure", "CompleteTask", "UserAcess", "DocNotify", "ConvertPDF"}.Select(Function(c) doc(c).ToString))
    End Sub

    <Fact>
    Public Sub AMissingDocumentCannotBePublished()
        Dim document = NewDocument("contract.txt")
        Dim f = OpenWithSite(document)
        ' A .txt document offers no PDF conversion.
        Assert.False(f.cbConvertPDF.Enabled)
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Click(f.btnPubAttachement)
        ' The file goes away after the form has taken it, so viewing fails with a message box and
        ' Continue leads to a publish panel whose Confirm and Back are disabled.
        File.Delete(document)
        Assert.Equal({"Unable To Open document."}, Messages(Sub() Click(f.btnViewFile)))
        Click(f.btnAttachContinue)
        Assert.False(f.btnConfirmPublish.Enabled)
        Assert.False(f.btnPublishBack.Enabled)
        Assert.Equal(Color.Red, f.lblPublishResults.ForeColor)
        Assert.Equal("Document Error - Unable to find publish document.", f.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub ARefusedPublishIsReportedAsAnError()
        Dim f = OpenWithSite(NewDocuments("first.txt", "second.txt"))
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        Click(f.btnPubAttachement)
        Click(f.btnAttachContinue)
        ' The site no longer takes the password that the login checked.
        GetType(Form1).GetField("Password", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, "changed")
        Click(f.btnConfirmPublish)
        Assert.Equal("Publish Error", f.lblPublishResults.Text)
        Assert.Equal(Color.Red, f.lblPublishResults.ForeColor)
        ' Neither queued file is marked published after the refusal.
        Assert.Equal({"N", "N"}, CType(f.DG_DocumentList.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Published")))
    End Sub

    <Fact>
    Public Sub NextDocumentLoadsTheNextUnpublishedFile()
        ' The title comes from the first queued file as soon as the form opens.
        Dim f = OpenWithSite(NewDocuments("first.txt", "second.pdf", "third.txt"))
        Assert.Equal("first", f.txtAttachTitle1.Text)
        PickClosing(f, "2026-0101 Smith Purchase - 12 Oak Lane")
        ' The first and the third document take the same template; the first adds a party.
        For n = 0 To 2
            Click(f.btnPubAttachement)
            f.dd_DocTemplate.SelectedValue = {1, 0, 1}(n)
            ' Only the first document gets Dana Lee (41) on top of the template's parties.
            If n = 0 Then f.cbDocAccess1.SetItemChecked(2, True) : RaiseClick(f.cbDocAccess1)
            Click(f.btnAttachContinue)
            Assert.True(f.btnNextDoc.Visible)
            Click(f.btnConfirmPublish)
            If n = 2 Then Exit For
            Assert.True(f.btnNextDoc.Enabled)
            Click(f.btnNextDoc)
            Assert.True(f.PanelSelectClosing.Visible)
            If n = 0 Then
                ' Next reloads the form with the second file: its title, the status line and the
                ' .pdf summary are already set while the file list shows.
                Assert.Equal("second", f.txtAttachTitle1.Text)
                Assert.Equal("Publishing: second.pdf", f.ToolStripStatusLabel1.Text)
                Assert.Contains("Publishing as .pdf", f.lblPublishDocs.Text)
            End If
        Next
        Assert.Equal({"Y", "Y", "Y"}, CType(f.DG_DocumentList.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Published")))
        Assert.False(f.btnNextDoc.Enabled)
        Dim docs = Site.Data().Tables("Document").Rows.Cast(Of DataRow)
        Assert.Equal({"Signed Purchase Contract", "second", "Signed Purchase Contract"}, docs.Select(Function(r) r("DocName")))
        ' The third document uses template 1 again but gets only 12,40, so the party added to the
        ' first does not carry over.
        Assert.Equal({"12,40,41", "", "12,40"}, docs.Select(Function(r) r("UserAcess").ToString))
        Assert.Equal({"Y", "N", "Y"}, docs.Select(Function(r) r("IsSecure")))
        Assert.Equal({"Y", "N", "Y"}, docs.Select(Function(r) r("DocNotify")))
    End Sub
End Class
