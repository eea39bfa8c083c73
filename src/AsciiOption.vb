''' <summary>
''' Lets the user choose the line ending Main.SendStrEnd holds for sent text; the choice is saved in
''' Main.lblAscOpt's text, which is read back on load and rewritten on close.
''' </summary>
Public Class AsciiOption

    ''' <summary>
    ''' Runs on every close, via btnExit or the window's close box, so the selected ending is always
    ''' applied.
    ''' </summary>
    Private Sub AsciiOption_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If rdoEnd1.Checked = True Then
            Main.SendStrEnd = ""
            Main.lblAscOpt.Text = ""
        End If

        If rdoEnd2.Checked = True Then
            Main.SendStrEnd = vbCr
            Main.lblAscOpt.Text = "\r"
        End If

        If rdoEnd3.Checked = True Then
            Main.SendStrEnd = vbCrLf
            Main.lblAscOpt.Text = "\r\n"
        End If

    End Sub

    Private Sub AsciiOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the label holds none of the three texts, no button is checked and SendStrEnd keeps
        ' its value.
        If Main.lblAscOpt.Text = "" Then
            rdoEnd1.Checked = True
            Main.SendStrEnd = ""
        End If

        If Main.lblAscOpt.Text = "\r" Then
            rdoEnd2.Checked = True
            Main.SendStrEnd = vbCr
        End If

        If Main.lblAscOpt.Text = "\r\n" Then
            rdoEnd3.Checked = True
            Main.SendStrEnd = vbCrLf
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
