''' <summary>
''' Settings dialog that passes its choices back to the Main form when it closes. On load, the mode
''' group is locked whenever either send button on Main reads "停止傳送", so the mode can't change while
''' sending. Choosing rdoSend2 enables BoxSend and choosing rdoSend1 disables it. On close, an
''' unlocked mode group relabels both Main send buttons, and a positive interval updates
''' Main.SendTimer. The four combo KeyPress handlers blank every typed character, so typing does not
''' edit those boxes.
''' </summary>
Public Class SendOption
    Private Sub SendOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' With the group locked, or with neither option checked, both button labels stay as they
        ' were.
        If BoxMode.Enabled = True Then
            If rdoSend1.Checked Then
                Main.btnHexSend.Text = "單筆傳送"
                Main.btnAsciiSend.Text = "單筆傳送"
            End If
            If rdoSend2.Checked Then
                Main.btnHexSend.Text = "連續傳送"
                Main.btnAsciiSend.Text = "連續傳送"
            End If
        End If
        ' Runs even while the mode is locked, so the interval can change during sending. Seconds
        ' become milliseconds: "0.05" gives 50. An empty or zero box keeps the interval as it is.
        If CInt(Val(cboSendTime.Text.Trim) * 1000) > 0 Then
            Main.SendTimer.Interval = CInt(Val(cboSendTime.Text.Trim) * 1000)
        End If
    End Sub
    Private Sub SendOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Or means one button showing the stop label is enough to lock the mode.
        If Main.btnHexSend.Text = "停止傳送" Or Main.btnAsciiSend.Text = "停止傳送" Then
            BoxMode.Enabled = False
        Else
            BoxMode.Enabled = True
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub rdoSend1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSend1.CheckedChanged
        BoxSend.Enabled = False
    End Sub
    Private Sub rdoSend2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSend2.CheckedChanged
        BoxSend.Enabled = True
    End Sub
    Private Sub cboSendTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboSendTime.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub cboTimeout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTimeout.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub cboDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboDelay.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub cboRetry_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboRetry.KeyPress
        e.KeyChar = Chr(0)
    End Sub
End Class
