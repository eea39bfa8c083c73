Imports SerialPort_Test.My

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests
    <Fact>
    Public Sub Open_refuses_a_port_not_listed_and_a_record_count_not_a_number()
        Run(Sub()
                Dim m = Fresh()
                ' ttyS99 is not among the listed ports, so its refusal box names it.
                m.cboCom.Text = "/dev/ttyS99"
                ' The port never opens, so each click returns at once instead of blocking in the
                ' receive loop.
                m.btnRun.PerformClick()
                m.cboCom.Text = Port
                ' An empty record count is not a number, so opening fails with a second box.
                m.cboRecord.Text = ""
                m.btnRun.PerformClick()
                Assert.Equal("開啟通訊埠: 沒有發現 /dev/ttyS99 通訊埠 !!", Boxes(0))
                Assert.StartsWith("開啟通訊埠: ", Boxes(1))
                ' After both refusals the settings stay unlocked and Stop stays disabled.
                Assert.True(m.boxPort.Enabled)
                Assert.False(m.btnStop.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Send_refusals_write_nothing_and_keep_the_history()
        Run(Sub()
                Dim m = Fresh()
                ' Before any port has been opened, the hex send is refused because no port exists
                ' yet.
                m.btnHexSend.PerformClick()
                WhileOpen(Sub()
                              ' An empty entry, a value above FF and text that is not hex each get
                              ' their own refusal; "zz" is reported by the button's own error
                              ' handler.
                              For Each entry In {"", "1FF", "zz"}
                                  m.cboHex.Text = entry
                                  m.btnHexSend.PerformClick()
                              Next
                              ' Spaces alone trim to nothing, so the ASCII send has no data.
                              m.cboASCII.Text = "  "
                              m.btnAsciiSend.PerformClick()
                          End Sub,
                          Sub() Assert.Equal("", Received()))
                Assert.Equal({"HEX 傳送: 通訊埠沒有建立 !!", "HEX 傳送: HEX 沒有傳送資料 !!", "HEX 傳送: HEX 傳送字串中，一個 Byte 不可以大於 FF !!"}, Boxes.Take(3))
                Assert.StartsWith("HEX 傳送按鈕: ", Boxes(3))
                Assert.Equal("ASCII 傳送: ASCII 沒有傳送資料 !!", Boxes(4))
                ' The refused entries are never added, so both histories keep their 8 entries.
                Assert.Equal(8, m.cboHex.Items.Count)
                Assert.Equal(8, m.cboASCII.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Log_entries_are_numbered_and_carry_the_chosen_stamp()
        Run(Sub()
                Dim m = Fresh()
                m.recSendItem.PerformClick()
                m.cboHex.Text = "41"
                WhileOpen(Sub()
                              m.TimeItem.PerformClick()
                              m.btnHexSend.PerformClick()
                              m.DateTimeItem.PerformClick()
                              m.btnHexSend.PerformClick()
                          End Sub)
                Dim lines = m.richRCV.Lines
                ' The time stamp is hours, minutes and seconds with seven fraction digits.
                Assert.Matches("^1: A \[\d\d:\d\d:\d\d\.\d{7}\] \(S1\)$", lines(0))
                ' The date-and-time stamp starts with the short date.
                Assert.StartsWith("2: A [" & Date.Now.ToString("d") & " ", lines(1))
                Assert.Equal("ASCII  (2)", m.TabASCII.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Record_limit_empties_a_full_log_on_open_and_on_the_next_burst()
        Run(Sub()
                Dim m = Fresh()
                m.cboRecord.Text = "1"
                ' The log already holds two entries against a limit of 1.
                m.richRCV16.Text = "1: 01 (R1)" & vbCrLf & "2: 02 (R1)" & vbCrLf
                ' Opening the port empties the over-full log before any burst arrives.
                WhileOpen(Sub() Assert.Equal("", m.richRCV16.Text),
                          Sub() Send(&H41),
                          Sub() Send(&H42),
                          Sub()
                              ' 41 fills the log, then 42 empties it and starts again at entry 1,
                              ' and the port stays open because the stop box is not checked.
                              Assert.Equal("1: 42 (R1)" & vbCrLf, m.richRCV16.Text)
                              Assert.True(m.btnStop.Enabled)
                          End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Repeating_is_locked_in_the_options_and_stopped_by_closing_the_port()
        Run(Sub()
                Dim m = Fresh()
                OnDialog = Sub(f)
                               DirectCast(f, SendOption).rdoSend2.Checked = True
                               DirectCast(f, SendOption).btnExit.PerformClick()
                           End Sub
                m.SendOptItem.PerformClick()
                Dim locked As Boolean
                ' An ASCII send in repeat mode starts repeating.
                WhileOpen(Sub() m.btnAsciiSend.PerformClick(),
                          Sub()
                              OnDialog = Sub(f)
                                             Dim d = DirectCast(f, SendOption)
                                             ' BoxMode is read before single send is picked, to
                                             ' show that the choice cannot take effect while
                                             ' repeating.
                                             locked = Not d.BoxMode.Enabled
                                             d.rdoSend1.Checked = True
                                             d.btnExit.PerformClick()
                                         End Sub
                              m.SendOptItem.PerformClick()
                              Assert.True(locked)
                              Assert.Equal("停止傳送", m.btnAsciiSend.Text)
                              Assert.False(m.boxHEX.Enabled)
                          End Sub)
                ' The Stop click at the end of WhileOpen ends the repeat and unlocks the HEX box.
                Assert.Equal("連續傳送", m.btnAsciiSend.Text)
                Assert.False(m.SendTimer.Enabled)
                Assert.True(m.boxHEX.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ascii_options_show_the_current_line_ending()
        Run(Sub()
                Dim m = Fresh()
                m.lblAscOpt.Text = "\r"
                Dim chosen As Boolean
                OnDialog = Sub(f)
                               ' The dialog opens with the button that matches the "\r" label.
                               chosen = DirectCast(f, AsciiOption).rdoEnd2.Checked
                               f.Close()
                           End Sub
                ' Closing without Exit still leaves the ending as CR.
                m.btnOption.PerformClick()
                Assert.True(chosen)
                Assert.Equal(vbCr, m.SendStrEnd)
            End Sub)
    End Sub
End Class
