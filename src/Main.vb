Module Main
    Public Sub Main()
        Dim oForm As New Form1
        ' Show returns at once, without waiting for the window to close.
        oForm.Show()
    End Sub
End Module
