Imports SerialPort_Test.My

''' <summary>One test for each job of the program, through the main window as a user drives it.</summary>
Public Class JobTests
    ''' <summary>
    ''' Writes a full set of saved settings, then starts the window from them without the reset that
    ''' Fresh does, and checks that each value reaches its control.
    ''' </summary>
    <Fact>
    Public Sub Start_restores_the_saved_settings()
        Run(Sub()
                ' Clearing the default instance makes the next access build a new Main, so nothing
                ' from an earlier test carries over.
                MyProject.Forms.Main = Nothing
                MySettings.Default.Reset()
                With MySettings.Default
                    .ComPort = Port
                    .rsSpeed = "19200"
                    .tabPage = "1"
                    .AsciiOpt = "\r"
                    .HexLog1 = "0a 0b"
                    .AsciiLog = "AT"
                    .TimeShow = True
                    ' The stored size 2 is expected to select the large item and give 12-point
                    ' text.
                    .FontSize = 2
                End With
                Dim m = Start()
                ' The title joins the fixed name with the assembly version, so the expected text
                ' is built the same way.
                Assert.Equal("串口測試 v" & GetType(Main).Assembly.GetName.Version.ToString, m.Text)
                Assert.Contains(Port, m.cboCom.Items.Cast(Of String))
                Assert.Equal(Port, m.cboCom.Text)
                Assert.Equal("19200", m.cboSpeed.Text)
                Assert.Equal(1, m.TabReceive.SelectedIndex)
                Assert.Equal("\r", m.lblAscOpt.Text)
                ' The label shows the ending as the escape text "\r", while SendStrEnd holds the
                ' real carriage return.
                Assert.Equal(vbCr, m.SendStrEnd)
                Assert.Equal("0a 0b", m.cboHex.Items(0))
                ' The saved first entry goes to the top of the hex history, and the history holds
                ' 8 entries in all.
                Assert.Equal(8, m.cboHex.Items.Count)
                Assert.Equal("AT", m.cboASCII.Text)
                Assert.True(m.TimeItem.Checked)
                Assert.True(m.Item_L.Checked)
                Assert.Equal(12, m.richRCV.Font.Size)
                Assert.NotNull(m.picWeb.Image)
            End Sub)
    End Sub

    ''' <summary>
    ''' Opening the port must lock the port settings and the Run button until Stop is pressed.
    ''' </summary>
    <Fact>
    Public Sub Open_disables_the_settings_while_open()
        Run(Sub()
                Dim m = Fresh()
                WhileOpen(Sub()
                              Assert.False(m.boxPort.Enabled)
                              Assert.False(m.btnRun.Enabled)
                              Assert.True(m.btnStop.Enabled)
                          End Sub)
                ' Boxes is cleared at the start of each Run, so an empty list means that opening
                ' and closing raised no message.
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Receive_logs_each_burst_in_both_tabs()
        Run(Sub()
                Dim m = Fresh()
                WhileOpen(Sub() Send(&H4F, &H4B, &HD, &HA),
                          Sub() Send(0, &H41, &HFF),
                          Sub()
                              ' Steps run 300 ms apart, so each burst arrives separately and
                              ' becomes its own numbered entry: 4 bytes give R4 and 3 bytes give
                              ' R3.
                              Assert.Equal("1: 4f 4b 0d 0a (R4)" & vbCrLf & "2: 00 41 ff (R3)" & vbCrLf, m.richRCV16.Text)
                              ' The ASCII view writes CR and LF as the escapes \r and \n, and
                              ' shows 0xFF as a question mark.
                              Assert.Equal("1: OK\r\n (R4)" & vbCrLf & "2:  A? (R3)" & vbCrLf, m.richRCV.Text)
                              ' The tab titles carry the entry count, which is 2 after two bursts.
                              Assert.Equal("HEX  (2)", m.TabHEX.Text)
                              Assert.Equal("ASCII  (2)", m.TabASCII.Text)
                          End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Close_puts_the_buttons_back()
        Run(Sub()
                Dim m = Fresh()
                WhileOpen()
                Assert.True(m.btnRun.Enabled)
                Assert.False(m.btnStop.Enabled)
                Assert.True(m.boxPort.Enabled)
                ' The port is closed, so this click must not write, and the refusal shows as
                ' exactly one box.
                m.btnHexSend.PerformClick()
                Assert.Equal({"HEX 傳送: 通訊埠沒有開啟 !!"}, Boxes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Hex_send_writes_the_bytes()
        Run(Sub()
                Dim m = Fresh()
                ' recSendItem is clicked before opening, and the sent entry then appears in both
                ' logs, marked S with its byte count.
                m.recSendItem.PerformClick()
                WhileOpen(Sub()
                              m.cboHex.Text = "41 42"
                              m.btnHexSend.PerformClick()
                          End Sub,
                          Sub()
                              ' Received reads what reached the device side through BitConverter,
                              ' so the bytes 0x41 and 0x42 read back as "41-42".
                              Assert.Equal("41-42", Received())
                              Assert.Equal("41 42", m.cboHex.Items(0))
                              Assert.Equal("1: 41 42 (S2)" & vbCrLf, m.richRCV16.Text)
                              ' 0x41 and 0x42 appear as the letters A and B in the ASCII log.
                              Assert.Equal("1: AB (S2)" & vbCrLf, m.richRCV.Text)
                          End Sub)
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ascii_send_writes_the_trimmed_text_and_line_ending()
        Run(Sub()
                Dim m = Fresh()
                m.recSendItem.PerformClick()
                ' The line ending is set directly to CR LF, without going through the options
                ' dialog.
                m.SendStrEnd = vbCrLf
                WhileOpen(Sub()
                              m.cboASCII.Text = " hi "
                              m.btnAsciiSend.PerformClick()
                          End Sub,
                          Sub()
                              ' " hi " trims to "hi", which is 68 69, and CR LF adds 0D 0A, four
                              ' bytes in all, hence S4 in both logs.
                              Assert.Equal("68-69-0D-0A", Received())
                              ' The history keeps the trimmed text, not the text as it was typed.
                              Assert.Equal("hi", m.cboASCII.Items(0))
                              Assert.Equal("1: hi\r\n (S4)" & vbCrLf, m.richRCV.Text)
                              Assert.Equal("1: 68 69 0d 0a (S4)" & vbCrLf, m.richRCV16.Text)
                          End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Send_options_repeat_a_send_until_stopped()
        Run(Sub()
                Dim m = Fresh()
                ' The watch timer takes OnDialog once, when the modal dialog shows, so each dialog
                ' needs its own handler set just before the click.
                OnDialog = Sub(f)
                               Dim d = DirectCast(f, SendOption)
                               d.rdoSend2.Checked = True
                               ' An interval of 0.05 seconds is expected to become a timer
                               ' interval of 50 milliseconds.
                               d.cboSendTime.Text = "0.05"
                               d.btnExit.PerformClick()
                           End Sub
                m.SendOptItem.PerformClick()
                Assert.Equal("連續傳送", m.btnHexSend.Text)
                Assert.Equal(50, m.SendTimer.Interval)
                OnDialog = Sub(f)
                               ' An empty interval must leave the timer at 50, and the window must
                               ' still be shown.
                               DirectCast(f, SendOption).cboSendTime.Text = ""
                               DirectCast(f, SendOption).btnExit.PerformClick()
                           End Sub
                m.SendOptItem.PerformClick()
                Assert.Equal(50, m.SendTimer.Interval)
                Assert.True(m.Visible)
                m.cboHex.Text = "55"
                WhileOpen(Sub()
                              ' The first click starts repeating: the button switches to the stop
                              ' text and the ASCII send box is locked.
                              m.btnHexSend.PerformClick()
                              Assert.Equal("停止傳送", m.btnHexSend.Text)
                              Assert.False(m.boxASCII.Enabled)
                          End Sub,
                          Sub()
                              ' Sends come every 50 ms and the next step comes 300 ms later, so at
                              ' least two copies of 0x55 should have reached the device by then.
                              Assert.StartsWith("55-55", Received())
                              ' A second click on the same button stops the timer and frees the
                              ' ASCII box.
                              m.btnHexSend.PerformClick()
                              Assert.Equal("連續傳送", m.btnHexSend.Text)
                              Assert.False(m.SendTimer.Enabled)
                              Assert.True(m.boxASCII.Enabled)
                          End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ascii_options_choose_the_line_ending()
        Run(Sub()
                Dim m = Fresh()
                OnDialog = Sub(f)
                               ' The third ending sets both the label and the ending that sends
                               ' use.
                               DirectCast(f, AsciiOption).rdoEnd3.Checked = True
                               DirectCast(f, AsciiOption).btnExit.PerformClick()
                           End Sub
                m.btnOption.PerformClick()
                Assert.Equal("\r\n", m.lblAscOpt.Text)
                Assert.Equal(vbCrLf, m.SendStrEnd)
            End Sub)
    End Sub

    <Fact>
    Public Sub View_menu_switches_stamps_font_and_clearing()
        Run(Sub()
                Dim m = Fresh()
                m.TimeItem.PerformClick()
                ' Choosing the date-and-time stamp unchecks the time stamp, and the reverse holds
                ' below.
                m.DateTimeItem.PerformClick()
                Assert.False(m.TimeItem.Checked)
                m.TimeItem.PerformClick()
                Assert.False(m.DateTimeItem.Checked)
                m.Item_S.PerformClick()
                ' The small item gives 8 points, against 12 for the large one.
                Assert.Equal(8, m.richRCV16.Font.Size)
                Assert.False(m.Item_L.Checked Or m.Item_M.Checked)
                m.ClearLogItem.PerformClick()
                m.richRCV16.Text = "1: 41 (R1)"
                ' The log text is set after the clear item is clicked, so the empty log proves
                ' that opening the port emptied it.
                WhileOpen(Sub() Assert.Equal("", m.richRCV16.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub Record_limit_closes_the_port_when_stop_is_on()
        Run(Sub()
                Dim m = Fresh()
                Dim letter As New KeyPressEventArgs("a"c)
                Dim digit As New KeyPressEventArgs("7"c)
                ' Raise calls the protected OnKeyPress, so the form's KeyPress handler sees the
                ' key as if it were typed; Handled true means the key is dropped.
                Raise(m.cboRecord, "OnKeyPress", letter)
                Raise(m.cboRecord, "OnKeyPress", digit)
                Assert.True(letter.Handled)
                Assert.False(digit.Handled)
                m.cboRecord.Text = "1"
                m.chkRecStop.Checked = True
                WhileOpen(Sub() Send(&H41), Sub() Send(&H42), Sub() Send(&H43))
                ' With the stop box off, a full log is emptied and refilled, so this run would end
                ' on 43; only 41 shows that the port closed at the limit.
                Assert.Equal("1: 41 (R1)" & vbCrLf, m.richRCV16.Text)
                Assert.True(m.btnRun.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Clear_empties_both_logs()
        Run(Sub()
                Dim m = Fresh()
                WhileOpen(Sub() Send(&H41))
                ' Clear also drops the entry counts from the tab titles.
                m.btnClear.PerformClick()
                Assert.Equal("", m.richRCV16.Text & m.richRCV.Text)
                Assert.Equal("HEX", m.TabHEX.Text)
                Assert.Equal("ASCII", m.TabASCII.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Save_as_writes_the_shown_log()
        Run(Sub()
                Dim m = Fresh()
                ' A new name under the temp folder keeps this run from meeting an earlier file.
                Dim path = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".txt")
                m.richRCV.Text = "1: hi (R2)"
                m.TabReceive.SelectedIndex = 1
                OnDialog = Sub(f)
                               ' The save dialog's controls are found by what they show: the combo
                               ' box holding the preset file name, and the button labelled Save.
                               f.Controls.OfType(Of ComboBox).First(Function(c) c.Text = m.SaveAsDialog.FileName).Text = path
                               f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                           End Sub
                m.SaveAsItem.PerformClick()
                ' With the ASCII tab selected, only that log is written, after a title line and a
                ' blank line.
                Assert.Equal("SerialPort Test 串口測試軟體 (ASCII)" & vbCrLf & vbCrLf & "1: hi (R2)", File.ReadAllText(path))
            End Sub)
    End Sub

    <Fact>
    Public Sub Save_writes_both_logs_under_a_date_folder()
        Run(Sub()
                Dim m = Fresh()
                Dim here = Directory.GetCurrentDirectory
                Dim dir = Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString))
                m.richRCV16.Text = "1: 41 (R1)"
                m.richRCV.Text = "1: A (R1)"
                ' Moving to an empty temp folder makes the date folder its only subfolder, and the
                ' Finally block restores the directory for later tests.
                Directory.SetCurrentDirectory(dir.FullName)
                Try
                    m.saveItem.PerformClick()
                Finally
                    Directory.SetCurrentDirectory(here)
                End Try
                ' A successful save also shows a single message box.
                Assert.Equal({"存檔: 存檔完成 !!"}, Boxes)
                Dim day = dir.GetDirectories.Single
                Assert.Equal(Format(Date.Now, "yyyy-MM-dd"), day.Name)
                ' Hex goes to a _hex.txt file and ASCII to an _asc.txt file, and each carries its
                ' kind in the title.
                Assert.Equal("SerialPort Test 串口測試軟體 (HEX)" & vbCrLf & vbCrLf & "1: 41 (R1)", File.ReadAllText(day.GetFiles("*_hex.txt").Single.FullName))
                Assert.Equal("SerialPort Test 串口測試軟體 (ASCII)" & vbCrLf & vbCrLf & "1: A (R1)", File.ReadAllText(day.GetFiles("*_asc.txt").Single.FullName))
            End Sub)
    End Sub

    <Fact>
    Public Sub Exit_saves_the_settings_for_the_next_start()
        Run(Sub()
                Dim m = Fresh()
                m.cboHex.Text = "aa"
                m.cboHex.Items.Insert(0, "bb")
                m.lblAscOpt.Text = "\r\n"
                m.cboRecord.Text = "50"
                m.Item_S.PerformClick()
                m.endItem.PerformClick()
                ' Reload reads the settings back from storage, so the check proves that the exit
                ' saved them and did not only change them in memory.
                MySettings.Default.Reload()
                Assert.Equal("bb", MySettings.Default.HexLog1)
                ' Start does not reset the settings, so the new window is built from what was
                ' saved.
                m = Start()
                Assert.Equal("aa", m.cboHex.Text)
                Assert.Equal("bb", m.cboHex.Items(0))
                ' The saved label text "\r\n" turns back into CR LF on start.
                Assert.Equal(vbCrLf, m.SendStrEnd)
                Assert.Equal("50", m.cboRecord.Text)
                Assert.True(m.Item_S.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub Tools_start_the_calculator_and_the_device_manager()
        Run(Sub()
                Dim m = Fresh()
                Dim dir = Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString)).FullName
                Dim oldPath = Environment.GetEnvironmentVariable("PATH")
                For Each name In {"calc.exe", "devmgmt.msc"}
                    ' Each script appends its own name to a file called started, so the line count
                    ' gives the number of launches.
                    File.WriteAllText(IO.Path.Combine(dir, name), "#!/bin/sh" & vbLf & "echo $0 >> " & dir & "/started" & vbLf)
                    Process.Start("chmod", "+x " & IO.Path.Combine(dir, name)).WaitForExit()
                Next
                ' The temp folder goes first in PATH, with the Unix colon separator, so these
                ' scripts are found first under those names.
                Environment.SetEnvironmentVariable("PATH", dir & ":" & oldPath)
                Try
                    m.calcItem.PerformClick()
                    m.deviceItem.PerformClick()
                    ' The launched programs run on their own, so the test waits before reading the
                    ' file.
                    Threading.Thread.Sleep(1000)
                Finally
                    ' PATH is restored even if a click throws.
                    Environment.SetEnvironmentVariable("PATH", oldPath)
                End Try
                Assert.Empty(Boxes)
                Assert.Equal(2, File.ReadAllLines(IO.Path.Combine(dir, "started")).Length)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ascii_tables_show_the_codes_and_open_again()
        Run(Sub()
                Dim m = Fresh()
                m.ASCII1Item.PerformClick()
                Dim table = MyProject.Forms.ASCII1.lvwTable.Items
                Assert.Equal(128, table.Count)
                ' Row 0 is code 0, hex 00, shown by its control name NUL.
                Assert.Equal("0 00 NUL", String.Join(" ", table(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
                Assert.Equal("A", table(65).SubItems(2).Text)
                ' Codes below 32 use control names, 127 is DEL, and other codes show their own
                ' character, as 65 shows A.
                Assert.Equal("DEL", table(127).SubItems(2).Text)
                MyProject.Forms.ASCII1.Close()
                ' Closing disposes the form, and the default instance then builds a new one, so
                ' the item must show a form again.
                m.ASCII1Item.PerformClick()
                Assert.True(MyProject.Forms.ASCII1.Visible)
                m.ASCII2Item.PerformClick()
                table = MyProject.Forms.ASCII2.lvwTable.Items
                Assert.Equal(128, table.Count)
                ' The second table starts at 128, hex 80, drawn from code page 437.
                Assert.Equal("128 80 Ç", String.Join(" ", table(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
                MyProject.Forms.ASCII1.Close()
                MyProject.Forms.ASCII2.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub About_shows_the_name_and_version()
        Run(Sub()
                Dim m = Fresh()
                Dim shown As String = Nothing
                OnDialog = Sub(f)
                               Dim d = DirectCast(f, About)
                               ' The title label and the version label are joined with a space to
                               ' match the expected text.
                               shown = d.lblTitle.Text & " " & d.lblVersion.Text
                               d.btnOK.PerformClick()
                           End Sub
                m.aboutItem.PerformClick()
                Assert.Equal("SerialPort Test 串口測試軟體 版本 v" & GetType(Main).Assembly.GetName.Version.ToString, shown)
                ' btnOK closes the dialog, so it is hidden afterwards.
                Assert.False(MyProject.Forms.About.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Zoom_switches_between_compact_and_full_width()
        Run(Sub()
                Dim m = Fresh()
                m.ZoomItem.PerformClick()
                Assert.Equal(592, m.Width)
                Assert.Equal("完整(&Z)", m.ZoomItem.Text)
                m.ZoomItem.PerformClick()
                Assert.Equal(1087, m.Width)
                m.Size = New Size(1200, 800)
                ' A request for a larger size is held back to 1087 by 671.
                Assert.Equal(New Size(1087, 671), m.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ad_picture_is_shown_and_its_click_reaches_the_browser_call()
        Run(Sub()
                Dim m = Fresh()
                Assert.NotNull(m.picWeb.Image)
                ' The click goes through the protected OnClick, so the picture's Click handler
                ' runs as it would for a real click.
                Raise(m.picWeb, "OnClick", EventArgs.Empty)
                ' Mono 6.8 cannot hand an http address to a browser, so the program's own error box shows.
                Assert.StartsWith("廣告: ", Boxes.Single)
            End Sub)
    End Sub
End Class
