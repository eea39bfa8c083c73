Public Class ASCII1
    Private Shared ReadOnly CtrlName As String() = Split("NUL SOH STX ETX EOT ENQ ACK BEL BS HT LF VT FF CR SO SI DLE DC1 DC2 DC3 DC4 NAK SYN ETB CAN EM SUB ESC FS GS RS US", " ")
    ''' <summary>
    ''' The table shows the 128 codes from FirstCode on; ASCII2 starts at 128. Codes above 127 are
    ''' shown as in code page 437.
    ''' </summary>
    Protected FirstCode As Integer = 0

    Private Sub ASCII1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Character As String
        For i As Integer = FirstCode To FirstCode + 127
            If i < 32 Then
                Character = CtrlName(i)
            ElseIf i = 127 Then
                Character = "DEL"
            Else
                Character = System.Text.Encoding.GetEncoding(437).GetString(New Byte() {CByte(i)})
            End If
            lvwTable.Items.Add(New ListViewItem(New String() {i.ToString, i.ToString("X2"), Character}))
        Next
    End Sub
End Class
