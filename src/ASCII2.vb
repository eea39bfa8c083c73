''' <summary>
''' Shows the second half of the code table, codes 128 to 255.
''' </summary>
Public Class ASCII2
    Public Sub New()
        InitializeComponent()
        FirstCode = 128
    End Sub
End Class
