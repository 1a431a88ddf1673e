''' <summary>
''' The queue of files to publish. DocumentList holds one row per file: FileId counts up from 1001,
''' FileName is the full path and Published is "Y" or "N".
''' </summary>
Public Class PublishDocs
    Inherits DataSet

    Public ReadOnly Property DocumentList As DataTable

    Public Sub New()
        MyBase.New("PublishDocs")
        DocumentList = Tables.Add("DocumentList")
        With DocumentList.Columns.Add("FileId", GetType(Integer))
            .AutoIncrement = True
            .AutoIncrementSeed = 1001
            .AutoIncrementStep = 1
        End With
        DocumentList.Columns.Add("FileName", GetType(String))
        DocumentList.Columns.Add("Published", GetType(String))
    End Sub
End Class
