Module Main
    Public Sub Main()
        Dim oForm As New Form1
        ' Run shows the form and keeps the message loop going until the window closes.
        Application.Run(oForm)
    End Sub
End Module
