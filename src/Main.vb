' A serial-port terminal form: the user picks port settings, opens the port, and the form polls it
' on the UI thread, logging each received chunk and each sent frame twice, as hex byte pairs in
' richRCV16 and as text in richRCV. btnRun_Click creates the port through setRS232 and loops over
' Sp_Receiving until the port is closed. Any path that calls closeRS232 ends that loop, because
' the loop's condition is RS232.IsOpen. HexSend and AsciiSend send once per click or repeatedly
' from SendTimer, and the send buttons' captions act as the mode state. Settings are restored in
' Main_Load and saved in Main_FormClosing.
Imports System.IO.Ports
Imports System.IO
Imports System.Text

Public Class Main
    ''' <summary>
    ''' Nothing until the first run. setRS232 replaces it with a new, unopened SerialPort on every
    ''' run, so the send handlers test for Nothing before they test IsOpen.
    ''' </summary>
    Private WithEvents RS232 As SerialPort
    ''' <summary>
    ''' Holds 1 to 5 after ad() runs; picWeb_Click uses it to pick the page that matches the picture
    ''' shown.
    ''' </summary>
    Private PicRnd As Integer
    ''' <summary>
    ''' Appended to every ASCII send and counted in its byte total; Main_Load sets it from the
    ''' lblAscOpt text, for example "\r\n" becomes the two characters CR LF.
    ''' </summary>
    Public SendStrEnd As String

#Region " Delegate Function Definitions "
    ''' <summary>
    ''' These delegate signatures match the thread-marshalling helpers, so each helper can re-invoke
    ''' itself through Me.Invoke with the same arguments.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal Control As Object, ByVal strMessage As String)
    Delegate Sub SetControlTextCallback(ByVal Control As Object, ByVal strMsg As String)
    Delegate Sub SetButtonCallBack(ByVal Control As Object, ByVal Value As Boolean)
    Delegate Sub SetRichTextBoxCallBack(ByVal Control As Object, ByVal Value As Color, ByVal strMsg As String)
#End Region

#Region " Form Control Code "

#Region " Form with Controls "
    ''' <summary>
    ''' Caps the form at 1087 by 671, the same full size that ZoomItem_Click restores, so the user
    ''' cannot drag it larger.
    ''' </summary>
    Private Sub Main_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.Width > 1087 Then
            Me.Width = 1087
        End If
        If Me.Height > 671 Then
            Me.Height = 671
        End If
    End Sub
    ''' <summary>
    ''' Restores the saved window position, port parameters, send histories, display options and
    ''' font size, then sets the idle control state and picks a picture.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PortName As String

        Me.Text = "串口測試 " & String.Format("v{0}", My.Application.Info.Version.ToString)
        Me.Top = My.Settings.FormY
        Me.Left = My.Settings.FormX

        ' The ports are listed before the saved port name is assigned, so the saved name can match
        ' a list entry when that port still exists.
        For Each PortName In System.IO.Ports.SerialPort.GetPortNames()
            cboCom.Items.Add(PortName)
        Next

        cboCom.Sorted = True
        ' The saved name is assigned even if that port is gone; btnRun_Click checks it against the
        ' list with FindStringExact before it opens anything.
        cboCom.Text = My.Settings.ComPort
        cboSpeed.Text = My.Settings.rsSpeed
        cboDataBit.Text = My.Settings.rsDataBit
        cboParity.Text = My.Settings.rsParity
        cboStopBit.Text = My.Settings.rsStopBit
        cboRecord.Text = My.Settings.recCount
        TabReceive.SelectedIndex = My.Settings.tabPage

        lblAscOpt.Text = My.Settings.AsciiOpt

        ' Turns the option label text into the real line ending: "\r" gives CR, "\r\n" gives CR
        ' LF, and any other text sends nothing extra.
        Select Case lblAscOpt.Text
            Case "\r"
                Me.SendStrEnd = vbCr
            Case "\r\n"
                Me.SendStrEnd = vbCrLf
            Case Else
                Me.SendStrEnd = ""
        End Select



        ' Each history list is rebuilt from eight saved slots. Main_FormClosing reads Items(0) to
        ' Items(7) back, so each list needs at least eight entries, and only the newest eight are
        ' kept.
        With cboHex
            .Text = My.Settings.HexLog
            .Items.Add(My.Settings.HexLog1)
            .Items.Add(My.Settings.HexLog2)
            .Items.Add(My.Settings.HexLog3)
            .Items.Add(My.Settings.HexLog4)
            .Items.Add(My.Settings.HexLog5)
            .Items.Add(My.Settings.HexLog6)
            .Items.Add(My.Settings.HexLog7)
            .Items.Add(My.Settings.HexLog8)
        End With

        With cboASCII
            .Text = My.Settings.AsciiLog
            .Items.Add(My.Settings.AsciiLog1)
            .Items.Add(My.Settings.AsciiLog2)
            .Items.Add(My.Settings.AsciiLog3)
            .Items.Add(My.Settings.AsciiLog4)
            .Items.Add(My.Settings.AsciiLog5)
            .Items.Add(My.Settings.AsciiLog6)
            .Items.Add(My.Settings.AsciiLog7)
            .Items.Add(My.Settings.AsciiLog8)
        End With

        TimeItem.Checked = My.Settings.TimeShow
        DateTimeItem.Checked = My.Settings.DateTimeShow
        recSendItem.Checked = My.Settings.SendShow
        ClearLogItem.Checked = My.Settings.ClearLog
        chkRecStop.Checked = My.Settings.recStop

        ' Saved values 0, 1 and 2 pick 8, 10 and 12 point; any other value leaves the designer
        ' font unchanged.
        Select Case My.Settings.FontSize
            Case 0 : font_S()
            Case 1 : font_M()
            Case 2 : font_L()
        End Select

        ' RS232 is still Nothing here, so stopStatus enables the port settings box and the run
        ' button and disables stop.
        stopStatus()
        btnRun.Focus()
        ad()
    End Sub
    ''' <summary>
    ''' Saves the form state back into My.Settings, then closes the port, which also ends the
    ''' polling loop in btnRun_Click if one is running.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The position is kept only when the window is not minimized, so a minimized window's
        ' location is never stored as the next start position.
        If Me.WindowState <> FormWindowState.Minimized Then
            My.Settings.FormX = Me.Location.X
            My.Settings.FormY = Me.Location.Y
        End If
        My.Settings.ComPort = cboCom.Text
        My.Settings.rsSpeed = cboSpeed.Text
        My.Settings.rsDataBit = cboDataBit.Text
        My.Settings.rsParity = cboParity.Text
        My.Settings.rsStopBit = cboStopBit.Text
        My.Settings.recCount = cboRecord.Text
        My.Settings.tabPage = TabReceive.SelectedIndex
        My.Settings.AsciiOpt = lblAscOpt.Text

        With cboHex
            My.Settings.HexLog = .Text
            ' Only the first eight items are saved. Entries that btnHexSend_Click and
            ' btnAsciiSend_Click insert at index 0 push older ones past slot eight, so those are
            ' dropped.
            My.Settings.HexLog1 = .Items(0)
            My.Settings.HexLog2 = .Items(1)
            My.Settings.HexLog3 = .Items(2)
            My.Settings.HexLog4 = .Items(3)
            My.Settings.HexLog5 = .Items(4)
            My.Settings.HexLog6 = .Items(5)
            My.Settings.HexLog7 = .Items(6)
            My.Settings.HexLog8 = .Items(7)
        End With

        With cboASCII
            My.Settings.AsciiLog = .Text
            My.Settings.AsciiLog1 = .Items(0)
            My.Settings.AsciiLog2 = .Items(1)
            My.Settings.AsciiLog3 = .Items(2)
            My.Settings.AsciiLog4 = .Items(3)
            My.Settings.AsciiLog5 = .Items(4)
            My.Settings.AsciiLog6 = .Items(5)
            My.Settings.AsciiLog7 = .Items(6)
            My.Settings.AsciiLog8 = .Items(7)
        End With

        My.Settings.TimeShow = TimeItem.Checked
        My.Settings.DateTimeShow = DateTimeItem.Checked
        My.Settings.SendShow = recSendItem.Checked
        My.Settings.ClearLog = ClearLogItem.Checked
        My.Settings.recStop = chkRecStop.Checked

        ' font_S, font_M and font_L keep exactly one size item checked, so one of these three
        ' tests chooses the value.
        If Item_S.Checked Then
            My.Settings.FontSize = 0
        End If
        If Item_M.Checked Then
            My.Settings.FontSize = 1
        End If
        If Item_L.Checked Then
            My.Settings.FontSize = 2
        End If

        ' Settings are saved before closeRS232, so they are still written if closing the port
        ' raises an error.
        My.Settings.Save()
        closeRS232()
    End Sub
    ''' <summary>
    ''' Builds the port object from the combo selections but does not open it. btnRun_Click opens it
    ''' afterwards.
    ''' </summary>
    Private Sub setRS232()
        Dim baudRate As Integer
        Dim dataBit As Integer
        Dim altParity As Parity
        Dim altStopBits As StopBits

        ' Speed and data bits come from SelectedItem, so these combos must have a list item
        ' selected; a non-numeric item makes CInt throw into btnRun_Click's Catch.
        baudRate = CInt(cboSpeed.SelectedItem.ToString)
        dataBit = CInt(cboDataBit.SelectedItem.ToString)
        ' Only the exact texts None, Even and Odd are matched; any other text leaves altParity at
        ' its default value, Parity.None.
        Select Case cboParity.Text
            Case "None"
                altParity = Parity.None
            Case "Even"
                altParity = Parity.Even
            Case "Odd"
                altParity = Parity.Odd
        End Select

        Select Case cboStopBit.Text
            Case "0"
                altStopBits = StopBits.None
            Case "1"
                altStopBits = StopBits.One
            Case "2"
                altStopBits = StopBits.Two
        End Select
        RS232 = New SerialPort(cboCom.SelectedItem.ToString, baudRate, altParity, dataBit, altStopBits)
    End Sub
    ''' <summary>
    ''' Opens the selected port and then polls it on the UI thread until it closes. DoEvents inside
    ''' the loop keeps the form responsive, so btnStop, the send buttons and form closing can all
    ''' run while this handler is still on the call stack.
    ''' </summary>
    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        Try
            Dim iPort As Integer = 0
            ' FindStringExact returns -1 when the typed or saved port name is not in the refreshed
            ' list, so nothing is opened for a port that has disappeared.
            iPort = cboCom.FindStringExact(cboCom.Text)
            If iPort < 0 Then
                MessageBox.Show("沒有發現 " & cboCom.Text & " 通訊埠 !!", "開啟通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Starts with empty logs if the hex log is already over the record limit: with a limit
            ' of 1000, a log of 1001 lines clears both boxes. A non-numeric limit makes CInt throw
            ' into the Catch.
            If richRCV16.Lines.Count > CInt(cboRecord.Text) Then
                richRCV16.Text = ""
                richRCV.Text = ""
            End If
            setRS232()
            If Not RS232.IsOpen Then
                RS232.Open()
                ' Drops bytes that were waiting before the session began, so the first logged
                ' entry holds only data received after the open.
                RS232.DiscardInBuffer()
            End If
            If ClearLogItem.Checked Then
                richRCV16.Text = ""
                richRCV.Text = ""
            End If
            ' runStatus locks the port settings and the run button while the port is in use;
            ' closeRS232 reverses this through stopStatus.
            runStatus()
            ad()
            ' Each pass drains whatever Sp_Receiving finds. Sleep(1) keeps the loop from spinning
            ' a core at full load. The loop ends once any path calls closeRS232.
            Do
                Application.DoEvents()
                Sp_Receiving()
                System.Threading.Thread.Sleep(1)
            Loop While RS232.IsOpen
            closeRS232()
            ' Closing the form inside this loop lets DoEvents take the quit message under Mono, so
            ' the program would keep running without a window.
            If Me.IsDisposed Then End
        Catch ex As Exception
            MessageBox.Show(ex.Message, "開啟通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        closeRS232()
    End Sub
#End Region

#Region " Send HEX & ASCII "
    ''' <summary>
    ''' Fires whichever sender is in continuous mode, shown by its button holding the stop caption.
    ''' The other send box is disabled during continuous mode, so normally only one of the two runs.
    ''' </summary>
    Private Sub SendTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendTimer.Tick
        If btnHexSend.Text = "停止傳送" Then
            HexSend()
        End If
        If btnAsciiSend.Text = "停止傳送" Then
            AsciiSend()
        End If
    End Sub
    ''' <summary>
    ''' Parses the space-separated hex text into bytes and writes them. If "show sent" is enabled,
    ''' it logs the frame to both boxes in brown: as typed in the hex box and as decoded text in the
    ''' ASCII box.
    ''' </summary>
    Public Sub HexSend()
        Dim hexstr As String
        Dim hexarray As Byte()
        Dim HEX_send As String = vbNullString
        Try
            ' Clears both port buffers before each send, so any unread reply to an earlier frame
            ' is dropped rather than logged with the next one.
            RS232.DiscardOutBuffer()
            RS232.DiscardInBuffer()
            Dim Shex As String() = Split(cboHex.Text.Trim, " ")
            ReDim hexarray(UBound(Shex))
            For i = 0 To UBound(Shex)
                ' Each token gets the VB "&h" prefix so CByte reads it as hex: "01 0A FF" becomes
                ' the bytes 1, 10 and 255, three bytes in all. A token that is not valid hex
                ' throws into the Catch.
                hexarray(i) = CByte(String.Format("&h{0}", Shex(i)))
            Next
            ' ASCII decoding shows non-ASCII bytes as '?'. NULs become spaces and CR LF becomes
            ' the literal text \r\n, so one send stays on one log line.
            hexstr = System.Text.Encoding.ASCII.GetString(hexarray)
            hexstr = hexstr.Replace(vbNullChar, " ")
            hexstr = hexstr.Replace(vbCrLf, "\r\n")
            RS232.Write(hexarray, 0, Shex.Length)
            ' Builds the log entry. Lines.Count serves as the entry number, and an empty box is
            ' forced to 1. Time and date-time are kept mutually exclusive by their
            ' CheckStateChanged handlers, but if both were set, the date-time branch would win
            ' because it runs later. (S3) means three bytes sent.
            If recSendItem.CheckState <> CheckState.Unchecked Then
                If TimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV16.Lines.Count = 0 Then
                        HEX_send = ("1: " & cboHex.Text.Trim & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    Else
                        HEX_send = (richRCV16.Lines.Count & ": " & cboHex.Text.Trim & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    End If
                End If
                If DateTimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV16.Lines.Count = 0 Then
                        HEX_send = ("1: " & cboHex.Text.Trim & " [" & DateTime.Now.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    Else
                        HEX_send = (richRCV16.Lines.Count & ": " & cboHex.Text.Trim & " [" & DateTime.Now.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    End If
                End If
                If TimeItem.CheckState = CheckState.Unchecked And DateTimeItem.CheckState = CheckState.Unchecked Then
                    If richRCV16.Lines.Count = 0 Then
                        HEX_send = ("1: " & cboHex.Text.Trim & " (S" & Shex.Length & ")" & vbCrLf)
                    Else
                        HEX_send = (richRCV16.Lines.Count & ": " & cboHex.Text.Trim & " (S" & Shex.Length & ")" & vbCrLf)
                    End If
                End If
                ' The tab caption shows the current line count, so the user can see the log
                ' growing while the tab is hidden.
                If richRCV16.Lines.Count = 0 Then
                    TabReceive.TabPages(0).Text = "HEX  (1)"
                Else
                    TabReceive.TabPages(0).Text = "HEX  (" & richRCV16.Lines.Count & ")"
                End If
                ' Moves the caret to the end so that SetRichtextBox replaces an empty selection
                ' there, appending the entry in the chosen color.
                richRCV16.SelectionStart = richRCV16.TextLength
                SetRichtextBox(richRCV16, Color.Brown, HEX_send)




                ' Builds the same entry again for the text view, using the decoded bytes instead
                ' of the hex text and counting lines in richRCV.
                If TimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV.Lines.Count = 0 Then
                        HEX_send = ("1: " & hexstr & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    Else
                        HEX_send = (richRCV.Lines.Count & ": " & hexstr & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    End If
                End If
                If DateTimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV.Lines.Count = 0 Then
                        HEX_send = ("1: " & hexstr & " [" & DateTime.Now.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    Else
                        HEX_send = (richRCV.Lines.Count & ": " & hexstr & " [" & DateTime.Now.ToString & "] (S" & Shex.Length & ")" & vbCrLf)
                    End If
                End If

                If TimeItem.CheckState = CheckState.Unchecked And DateTimeItem.CheckState = CheckState.Unchecked Then

                    If richRCV.Lines.Count = 0 Then
                        HEX_send = ("1: " & hexstr & " (S" & Shex.Length & ")" & vbCrLf)
                    Else
                        HEX_send = (richRCV.Lines.Count & ": " & hexstr & " (S" & Shex.Length & ")" & vbCrLf)
                    End If

                End If

                If richRCV.Lines.Count = 0 Then
                    TabReceive.TabPages(1).Text = "ASCII  (1)"
                Else
                    TabReceive.TabPages(1).Text = "ASCII  (" & richRCV.Lines.Count & ")"
                End If
                richRCV.SelectionStart = richRCV.TextLength
                SetRichtextBox(richRCV, Color.Brown, HEX_send)
            End If

        Catch ex As Exception
            If btnHexSend.Text = "單筆傳送" Then
            ElseIf btnHexSend.Text = "連續傳送" Then
                btnHexSend.Text = "停止傳送"
                SendTimer.Enabled = True
                boxASCII.Enabled = False
            Else
                btnHexSend.Text = "連續傳送"
                SendTimer.Enabled = False
                boxASCII.Enabled = True
            End If
            MessageBox.Show(ex.Message, "HEX 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Checks that the port exists and is open, that there is text, and that every token fits in a
    ''' byte. It adds new text to the history, then either sends once or toggles continuous sending.
    ''' </summary>
    Private Sub btnHexSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHexSend.Click
        Try
            If RS232 Is Nothing Then
                MessageBox.Show("通訊埠沒有建立 !!", "HEX 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If Not RS232.IsOpen Then
                MessageBox.Show("通訊埠沒有開啟 !!", "HEX 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If cboHex.Text.Trim = "" Then
                MessageBox.Show("HEX 沒有傳送資料 !!", "HEX 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim string_hex() As String = Split(cboHex.Text.Trim, " ")
            For i = 0 To UBound(string_hex)
                ' Convert.ToUInt16 accepts up to four hex digits, so a token such as "1FF" (511)
                ' is rejected here; a token longer than that or not hex throws into the Catch.
                If Convert.ToUInt16(string_hex(i), 16) > 255 Then
                    MessageBox.Show("HEX 傳送字串中，一個 Byte 不可以大於 FF !!", "HEX 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Next
            Dim iHEX As Integer = 0
            ' Matches the untrimmed text, so an entry already in the history is not inserted a
            ' second time.
            iHEX = cboHex.FindStringExact(cboHex.Text)
            If iHEX < 0 Then
                cboHex.Items.Insert(0, cboHex.Text)
            End If
            ' The button caption is the mode: the single-send caption sends once; the continuous
            ' caption switches to the stop caption, starts SendTimer and disables the ASCII box;
            ' the stop caption switches back.
            If btnHexSend.Text = "單筆傳送" Then
                HexSend()
            ElseIf btnHexSend.Text = "連續傳送" Then
                btnHexSend.Text = "停止傳送"
                SendTimer.Enabled = True
                boxASCII.Enabled = False
            Else
                btnHexSend.Text = "連續傳送"
                SendTimer.Enabled = False
                boxASCII.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "HEX 傳送按鈕", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Encodes the text plus SendStrEnd with the port's encoding and writes it. If "show sent" is
    ''' enabled, it logs the text in blue in the ASCII box and the hex dump of the same bytes in
    ''' blue in the hex box.
    ''' </summary>
    Public Sub AsciiSend()
        Dim wrstr As String = vbNullString
        Dim Ascstr As String
        Dim ASC_send As String = vbNullString
        Dim data As Byte()
        Try
            RS232.DiscardOutBuffer()
            RS232.DiscardInBuffer()
            ' Uses RS232.Encoding, the same encoding that Write(String) uses, so data.Length is
            ' the true byte count. For example, "AB" with a CR ending gives 41 42 0d, logged with
            ' (S3).
            data = RS232.Encoding.GetBytes(Me.cboASCII.Text.Trim & SendStrEnd)
            Dim Shex(data.Length - 1) As String
            For i As Integer = 0 To data.Length - 1
                Shex(i) = data(i).ToString("x2")
            Next
            Ascstr = String.Join(" ", Shex)
            wrstr = cboASCII.Text.Trim + SendStrEnd
            ' The string overload is written, not data; it produces the same bytes because both
            ' use RS232.Encoding.
            RS232.Write(wrstr)
            ' Only the copy used for logging changes: CR LF is shown as the literal \r\n, so the
            ' entry stays on one line.
            wrstr = wrstr.Replace(vbCrLf, "\r\n")
            If recSendItem.CheckState <> CheckState.Unchecked Then
                If TimeItem.CheckState <> CheckState.Unchecked Then
                    If Me.richRCV.Lines.Count = 0 Then
                        ASC_send = ("1: " & wrstr & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    Else
                        ASC_send = (Me.richRCV.Lines.Count & ": " & wrstr & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    End If
                End If
                If DateTimeItem.CheckState <> CheckState.Unchecked Then
                    If Me.richRCV.Lines.Count = 0 Then
                        ASC_send = ("1: " & wrstr & " [" & DateTime.Now.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    Else
                        ASC_send = (Me.richRCV.Lines.Count & ": " & wrstr & " [" & DateTime.Now.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    End If
                End If
                If TimeItem.CheckState = CheckState.Unchecked And DateTimeItem.CheckState = CheckState.Unchecked Then
                    If Me.richRCV.Lines.Count = 0 Then
                        ASC_send = ("1: " & wrstr & " (S" & data.Length & ")" & vbCrLf)
                    Else
                        ASC_send = (Me.richRCV.Lines.Count & ": " & wrstr & " (S" & data.Length & ")" & vbCrLf)
                    End If
                End If
                If Me.richRCV.Lines.Count = 0 Then
                    TabReceive.TabPages(1).Text = "ASCII  (1)"
                Else
                    TabReceive.TabPages(1).Text = "ASCII  (" & Me.richRCV.Lines.Count & ")"
                End If
                Me.richRCV.SelectionStart = richRCV.TextLength
                SetRichtextBox(Me.richRCV, Color.Blue, ASC_send)

                If TimeItem.CheckState <> CheckState.Unchecked Then
                    If Me.richRCV16.Lines.Count = 0 Then
                        ASC_send = ("1: " & Ascstr & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    Else
                        ASC_send = (Me.richRCV16.Lines.Count & ": " & Ascstr & " [" & DateTime.Now.TimeOfDay.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    End If
                End If
                If DateTimeItem.CheckState <> CheckState.Unchecked Then
                    If Me.richRCV16.Lines.Count = 0 Then
                        ASC_send = ("1: " & Ascstr & " [" & DateTime.Now.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    Else
                        ASC_send = (Me.richRCV16.Lines.Count & ": " & Ascstr & " [" & DateTime.Now.ToString & "] (S" & data.Length & ")" & vbCrLf)
                    End If
                End If
                If TimeItem.CheckState = CheckState.Unchecked And DateTimeItem.CheckState = CheckState.Unchecked Then
                    If Me.richRCV16.Lines.Count = 0 Then
                        ASC_send = ("1: " & Ascstr & " (S" & data.Length & ")" & vbCrLf)
                    Else
                        ASC_send = (Me.richRCV16.Lines.Count & ": " & Ascstr & " (S" & data.Length & ")" & vbCrLf)
                    End If
                End If
                If Me.richRCV16.Lines.Count = 0 Then
                    TabReceive.TabPages(0).Text = "HEX  (1)"
                Else
                    TabReceive.TabPages(0).Text = "HEX  (" & Me.richRCV16.Lines.Count & ")"
                End If
                Me.richRCV16.SelectionStart = richRCV16.TextLength
                SetRichtextBox(Me.richRCV16, Color.Blue, ASC_send)
            End If

        Catch ex As Exception
            If btnAsciiSend.Text = "單筆傳送" Then
            ElseIf btnAsciiSend.Text = "連續傳送" Then
                btnAsciiSend.Text = "停止傳送"
                SendTimer.Enabled = True
                boxHEX.Enabled = False
            Else
                btnAsciiSend.Text = "連續傳送"
                SendTimer.Enabled = False
                boxHEX.Enabled = True
            End If
            MessageBox.Show(ex.Message, "ASCII 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub btnAsciiSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsciiSend.Click
        Try
            If RS232 Is Nothing Then
                MessageBox.Show("通訊埠沒有建立 !!", "ASCII 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If Not RS232.IsOpen Then
                MessageBox.Show("通訊埠沒有開啟 !!", "ASCII 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If cboASCII.Text.Trim = "" Then
                MessageBox.Show("ASCII 沒有傳送資料 !!", "ASCII 傳送", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim iAscii As Integer = 0
            iAscii = cboASCII.FindStringExact(cboASCII.Text)
            If iAscii < 0 Then
                ' The trimmed text is inserted at index 0, so the newest entry is first and is
                ' among the eight that Main_FormClosing saves.
                cboASCII.Items.Insert(0, cboASCII.Text.Trim)
            End If
            If btnAsciiSend.Text = "單筆傳送" Then
                AsciiSend()
            ElseIf btnAsciiSend.Text = "連續傳送" Then
                btnAsciiSend.Text = "停止傳送"
                SendTimer.Enabled = True
                boxHEX.Enabled = False
            Else
                btnAsciiSend.Text = "連續傳送"
                SendTimer.Enabled = False
                boxHEX.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ASCII 傳送按鈕", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region " Read Data "
    Private Sub RS232_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles RS232.DataReceived

    End Sub
    Private Sub RS232_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles RS232.ErrorReceived

    End Sub
    Private Sub RS232_PinChanged(ByVal sender As Object, ByVal e As System.IO.Ports.SerialPinChangedEventArgs) Handles RS232.PinChanged

    End Sub
    ''' <summary>
    ''' Gathers one log entry from the bytes waiting at the port. It reads repeatedly while more
    ''' keep arriving, with short pauses between reads, so a message that arrives in pieces is
    ''' usually logged as one entry. Each entry is written in green, as hex and as ASCII text, with
    ''' (R) and the byte count.
    ''' </summary>
    Private Sub Sp_Receiving()
        Dim Length As Integer
        Dim RcvString As String = Nothing
        Dim HexStr As String = vbNullString
        Dim Ascii_rcv As String
        Dim Hex_rcv As String = vbNullString
        Try

            If Not RS232.IsOpen Then Exit Sub

            If RS232.BytesToRead > 0 Then
                ' Each box is cleared on its own once it is over the record limit, before the new
                ' entry is added.
                If richRCV.Lines.Count > CInt(cboRecord.Text) Then richRCV.Text = ""
                If richRCV16.Lines.Count > CInt(cboRecord.Text) Then richRCV16.Text = ""
                ' The loop stops when nothing is waiting or more than 100 bytes have been
                ' gathered. With three 40-byte bursts, the total reaches 80 and then 120, which
                ' exceeds 100, so the entry holds 120 bytes.
                Do
                    Dim RbytesSize As Integer = 0
                    RbytesSize = RS232.BytesToRead
                    Dim Rbuffer(RbytesSize - 1) As Byte
                    RS232.Read(Rbuffer, 0, RbytesSize)
                    For c As Integer = 0 To RbytesSize - 1
                        ' Each byte becomes two lower-case hex digits and a space; the trailing
                        ' space is removed by HexStr.Trim when the entry is built.
                        HexStr += Rbuffer(c).ToString("x2") + " "
                    Next
                    RcvString &= System.Text.Encoding.ASCII.GetString(Rbuffer)
                    Length += Rbuffer.Length
                    Application.DoEvents()
                    ' About 1 ms each from TimeDelay, Sleep and TimeDelay gives the sender time to
                    ' deliver more bytes before BytesToRead is checked again.
                    TimeDelay(1)
                    System.Threading.Thread.Sleep(1)
                    TimeDelay(1)
                Loop Until RS232.BytesToRead() = 0 Or Length > 100
                ' NULs become spaces and CR LF becomes the literal \r\n, so the received text
                ' stays on one log line.
                Ascii_rcv = RcvString.Replace(vbNullChar, " ")
                Ascii_rcv = Ascii_rcv.Replace(vbCrLf, "\r\n")

                ' The entry numbering and timestamp choice follow the same rules as in HexSend,
                ' with R for received in place of S.
                If TimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV16.Lines.Count = 0 Then
                        Hex_rcv = ("1: " & HexStr.Trim & " [" & DateTime.Now.TimeOfDay.ToString & "] (R" & Length & ")" & vbCrLf)
                    Else
                        Hex_rcv = (richRCV16.Lines.Count & ": " & HexStr.Trim & " [" & DateTime.Now.TimeOfDay.ToString & "] (R" & Length & ")" & vbCrLf)
                    End If
                End If
                If DateTimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV16.Lines.Count = 0 Then
                        Hex_rcv = ("1: " & HexStr.Trim & " [" & DateTime.Now.ToString & "] (R" & Length & ")" & vbCrLf)
                    Else
                        Hex_rcv = (richRCV16.Lines.Count & ": " & HexStr.Trim & " [" & DateTime.Now.ToString & "] (R" & Length & ")" & vbCrLf)
                    End If
                End If

                If TimeItem.CheckState = CheckState.Unchecked And DateTimeItem.CheckState = CheckState.Unchecked Then
                    If richRCV16.Lines.Count = 0 Then
                        Hex_rcv = ("1: " & HexStr.Trim & " (R" & Length & ")" & vbCrLf)
                    Else
                        Hex_rcv = (richRCV16.Lines.Count & ": " & HexStr.Trim & " (R" & Length & ")" & vbCrLf)
                    End If
                End If
                If richRCV16.Lines.Count = 0 Then
                    TabReceive.TabPages(0).Text = "HEX  (1)"
                Else
                    TabReceive.TabPages(0).Text = "HEX  (" & richRCV16.Lines.Count & ")"
                End If
                richRCV16.SelectionStart = richRCV16.TextLength
                SetRichtextBox(richRCV16, Color.Green, Hex_rcv)

                If TimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV.Lines.Count = 0 Then
                        Hex_rcv = ("1: " & Ascii_rcv & " [" & DateTime.Now.TimeOfDay.ToString & "] (R" & Length & ")" & vbCrLf)
                    Else
                        Hex_rcv = (richRCV.Lines.Count & ": " & Ascii_rcv & " [" & DateTime.Now.TimeOfDay.ToString & "] (R" & Length & ")" & vbCrLf)
                    End If
                End If
                If DateTimeItem.CheckState <> CheckState.Unchecked Then
                    If richRCV.Lines.Count = 0 Then
                        Hex_rcv = ("1: " & Ascii_rcv & " [" & DateTime.Now.ToString & "] (R" & Length & ")" & vbCrLf)
                    Else
                        Hex_rcv = (richRCV.Lines.Count & ": " & Ascii_rcv & " [" & DateTime.Now.ToString & "] (R" & Length & ")" & vbCrLf)
                    End If
                End If
                If TimeItem.CheckState = CheckState.Unchecked And DateTimeItem.CheckState = CheckState.Unchecked Then
                    If richRCV.Lines.Count = 0 Then
                        Hex_rcv = ("1: " & Ascii_rcv & " (R" & Length & ")" & vbCrLf)
                    Else
                        Hex_rcv = (richRCV.Lines.Count & ": " & Ascii_rcv & " (R" & Length & ")" & vbCrLf)
                    End If
                End If
                If richRCV.Lines.Count = 0 Then
                    TabReceive.TabPages(1).Text = "ASCII  (1)"
                Else
                    TabReceive.TabPages(1).Text = "ASCII  (" & richRCV.Lines.Count & ")"
                End If
                richRCV.SelectionStart = richRCV.TextLength
                SetRichtextBox(richRCV, Color.Green, Hex_rcv)
            End If

        Catch ex As Exception
            ' Any read or display error closes the port, which also ends the polling loop in
            ' btnRun_Click.
            MessageBox.Show(ex.Message, "串口接收資料", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            closeRS232()
        End Try
    End Sub
#End Region

#Region " close RS232 "
    ''' <summary>
    ''' Returns the form to idle: it stops continuous sending, resets the send captions, re-enables
    ''' both send boxes and closes the port if it is open. It is called from the stop button, form
    ''' closing, read errors and the record-limit handlers.
    ''' </summary>
    Private Sub closeRS232()
        Try
            Me.SendTimer.Enabled = False
            If btnHexSend.Text = "停止傳送" Then btnHexSend.Text = "連續傳送"
            If btnAsciiSend.Text = "停止傳送" Then btnAsciiSend.Text = "連續傳送"
            boxHEX.Enabled = True
            boxASCII.Enabled = True
            If Not RS232 Is Nothing Then
                If RS232.IsOpen Then
                    RS232.Dispose()
                    RS232.Close()
                End If
            End If
            stopStatus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "關閉通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region " TimeDelay "
    ' ***************************************************************************
    ' Function to Delay for a specified number of milliseconds - call like this:
    ' TimeDelay(100)  ' delay for 100 milliseconds
    ' *************************************************************************** 
    Private Sub TimeDelay(ByVal DT As Integer)
        ' Waits with a busy loop on the millisecond tick count, calling DoEvents each pass so the
        ' form keeps painting and handling input while it waits.
        Dim nowTime As Integer = Environment.TickCount
        Do Until Environment.TickCount - nowTime >= DT
            Application.DoEvents()
        Loop
    End Sub
#End Region

#Region " Thread Set "
    ''' <summary>
    ''' Each helper below checks InvokeRequired and, when called from another thread, re-calls
    ''' itself on the form's thread through Me.Invoke. Control is typed Object, so member access is
    ''' late-bound.
    ''' </summary>
    Private Sub SetText(ByVal Control As Object, ByVal text As String)
        If Control.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {text})
        Else
            Control.AppendText(text)
        End If
    End Sub
    Private Sub SetControlText(ByVal Control As Object, ByVal Msg As String)
        If Control.InvokeRequired Then
            Dim d As New SetControlTextCallback(AddressOf SetControlText)
            Me.Invoke(d, New Object() {Control, Msg})
        Else
            Control.Text = Msg
        End If
    End Sub
    Private Sub SetButtonEnabled(ByVal Control As Object, ByVal Value As Boolean)
        If Me.InvokeRequired Then
            Dim d As New SetButtonCallBack(AddressOf SetButtonEnabled)
            Me.Invoke(d, New Object() {Control, Value})
        Else
            Control.Enabled = Value
        End If
    End Sub
    ''' <summary>
    ''' Writes Msg in the given color at the current selection. Callers first move SelectionStart to
    ''' the end, so the text is appended.
    ''' </summary>
    Private Sub SetRichtextBox(ByVal Control As Object, ByVal Value As Color, ByVal Msg As String)
        If Me.InvokeRequired Then
            Dim d As New SetRichTextBoxCallBack(AddressOf SetRichtextBox)
            Me.Invoke(d, New Object() {Control, Value, Msg})
        Else
            Control.SelectionColor = Value
            Control.SelectedText = Msg
        End If
    End Sub
#End Region

#Region " Controls Show "
    Private Sub runStatus()
        boxPort.Enabled = False
        btnRun.Enabled = False
        btnStop.Enabled = True
    End Sub
    ''' <summary>
    ''' The port settings box is enabled only when there is no open port, so settings cannot change
    ''' under a running session.
    ''' </summary>
    Private Sub stopStatus()
        If RS232 Is Nothing OrElse Not RS232.IsOpen Then
            SetButtonEnabled(boxPort, True)
        Else
            SetButtonEnabled(boxPort, False)
        End If
        SetButtonEnabled(btnRun, True)
        SetButtonEnabled(btnStop, False)
    End Sub
#End Region

#Region " RichTextBox Max Set Stop "
    ''' <summary>
    ''' When "stop at limit" is checked, going past the record count closes the port: with a limit
    ''' of 500, the 501st line ends the session. Otherwise Sp_Receiving clears the box instead.
    ''' </summary>
    Private Sub richRCV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles richRCV.TextChanged
        If richRCV.Lines.Count > CInt(cboRecord.Text) AndAlso chkRecStop.Checked Then
            closeRS232()
        End If
    End Sub
    Private Sub richRCV16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles richRCV16.TextChanged
        If richRCV16.Lines.Count > CInt(cboRecord.Text) AndAlso chkRecStop.Checked Then
            closeRS232()
        End If
    End Sub
#End Region

#Region " Menu Event "
    Private Sub endItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles endItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves only the log on the visible tab, hex or ASCII, under a time-stamped default name, with
    ''' a title line and a blank line before the log text.
    ''' </summary>
    Private Sub SaveAsItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsItem.Click
        Dim FileName As String
        If TabReceive.SelectedIndex = 0 Then
            FileName = Format(Date.Now, "HH-mm-ss") & "_hex.txt"
        Else
            FileName = Format(Date.Now, "HH-mm-ss") & "_asc.txt"
        End If

        Try
            SaveAsDialog.Title = "另存新檔"
            SaveAsDialog.FileName = FileName
            SaveAsDialog.Filter = "txt files (*.txt)|*.txt"
            If SaveAsDialog.ShowDialog() = DialogResult.OK Then
                If TabReceive.SelectedIndex = 0 Then
                    File.WriteAllText(SaveAsDialog.FileName, "SerialPort Test 串口測試軟體 (HEX)" & vbCrLf & vbCrLf & richRCV16.Text)
                Else
                    File.WriteAllText(SaveAsDialog.FileName, "SerialPort Test 串口測試軟體 (ASCII)" & vbCrLf & vbCrLf & richRCV.Text)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "錯誤", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Writes both logs into a folder named after today's date, created relative to the current
    ''' working directory if missing. The two files share one time-stamped base name.
    ''' </summary>
    Private Sub saveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveItem.Click
        Dim path, FileHEX, FileAsc As String
        FileHEX = vbNullString
        FileAsc = vbNullString

        Try
            path = Format(Date.Now, "yyyy-MM-dd")
            Dim di As New System.IO.DirectoryInfo(path)
            If Not di.Exists Then di.Create()
            Dim FileName As String = Format(Date.Now, "HH-mm-ss")
            FileHEX = path & "\" & FileName & "_hex.txt"
            FileAsc = path & "\" & FileName & "_asc.txt"
            File.WriteAllText(FileHEX, "SerialPort Test 串口測試軟體 (HEX)" & vbCrLf & vbCrLf & richRCV16.Text)
            File.WriteAllText(FileAsc, "SerialPort Test 串口測試軟體 (ASCII)" & vbCrLf & vbCrLf & richRCV.Text)
            MsgBox("存檔完成 !!", MsgBoxStyle.Information, "存檔")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "錯誤", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub calcItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcItem.Click
        Try
            Process.Start("calc.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "小算盤", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub deviceItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deviceItem.Click
        Try
            Process.Start("devmgmt.msc")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "裝置管理員", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Modal dialogs; while one is open, DoEvents in a running polling loop still keeps the port
    ''' being read.
    ''' </summary>
    Private Sub SendOptItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendOptItem.Click
        SendOption.ShowDialog()
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        richRCV16.Text = ""
        richRCV.Text = ""
        TabReceive.TabPages(0).Text = "HEX"
        TabReceive.TabPages(1).Text = "ASCII"
    End Sub
    Private Sub aboutItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutItem.Click
        About.ShowDialog()
    End Sub
    Private Sub ASCII1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASCII1Item.Click
        ASCII1.Activate()
        ASCII1.Show()
    End Sub
    Private Sub ASCII2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASCII2Item.Click
        ASCII2.Activate()
        ASCII2.Show()
    End Sub
    ''' <summary>
    ''' Toggles between the compact width of 592 and the full width of 1087, both at height 671,
    ''' which stays within the cap that Main_Resize enforces.
    ''' </summary>
    Private Sub ZoomItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomItem.Click
        If ZoomItem.Text = "精簡(&Z)" Then
            ZoomItem.Text = "完整(&Z)"
            ZoomItem.Image = My.Resources.Zoom_in_02_16
            Me.SetBounds(Me.DesktopBounds.X, Me.DesktopBounds.Y, 592, 671)
        Else
            ZoomItem.Text = "精簡(&Z)"
            ZoomItem.Image = My.Resources.Zoom_out_02_16
            Me.SetBounds(Me.DesktopBounds.X, Me.DesktopBounds.Y, 1087, 671)
        End If
    End Sub
    Private Sub btnOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOption.Click
        AsciiOption.ShowDialog()
    End Sub
#End Region

#Region " Picturebox "
    ''' <summary>
    ''' Opens the web page that matches the picture ad() last chose, using the same index;
    ''' Process.Start hands the address to the system's default handler.
    ''' </summary>
    Private Sub picWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picWeb.Click
        Try
            Select Case PicRnd
                Case 1 : Process.Start("http://www.vendor.example/products/converter-a/")
                Case 2 : Process.Start("http://www.vendor.example/products/converter-b/")
                Case 3 : Process.Start("http://www.vendor.example/products/converter-c/")
                Case 4 : Process.Start("http://www.vendor.example/products/terminal")
                Case 5 : Process.Start("http://www.vendor.example/products/hmi")
                Case Else : Process.Start("http://www.vendor.example/products/converter-b/")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "廣告", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Random.Next(1, 6) returns 1 to 5 because the upper bound is exclusive. That index picks the
    ''' picture here and the page in picWeb_Click.
    ''' </summary>
    Private Sub ad()
        Dim rnd As New Random
        PicRnd = rnd.Next(1, 6)
        Select Case PicRnd
            Case 1 : picWeb.Image = My.Resources.TC_UR24
            Case 2 : picWeb.Image = My.Resources.TXE_UR245
            Case 3 : picWeb.Image = My.Resources.TXP_USB_485
            Case 4 : picWeb.Image = My.Resources.TB
            Case 5 : picWeb.Image = My.Resources.HMI
            Case Else : picWeb.Image = My.Resources.TXE_UR245
        End Select
    End Sub
#End Region

#Region " ComboBox "
    ''' <summary>
    ''' Rebuilds the port list each time the combo is clicked, so ports plugged in after start-up
    ''' appear.
    ''' </summary>
    Private Sub cboCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCom.Click
        Dim PortName As String
        cboCom.Items.Clear()
        For Each PortName In System.IO.Ports.SerialPort.GetPortNames()
            cboCom.Items.Add(PortName)

        Next
    End Sub
    ''' <summary>
    ''' Replacing the typed character with Nothing (character 0) blocks typing, so these combos
    ''' change only by picking a list item.
    ''' </summary>
    Private Sub cboCom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboCom.KeyPress
        e.KeyChar = Nothing
    End Sub
    Private Sub cboSpeed_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboSpeed.KeyPress
        e.KeyChar = Nothing
    End Sub
    Private Sub cboDataBit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboDataBit.KeyPress
        e.KeyChar = Nothing
    End Sub
    Private Sub cboParity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboParity.KeyPress
        e.KeyChar = Nothing
    End Sub
    Private Sub cboStopBit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboStopBit.KeyPress
        e.KeyChar = Nothing
    End Sub
    ''' <summary>
    ''' Accepts only digits, Enter and Backspace, so the record limit stays numeric for the CInt
    ''' calls; an empty box is still possible.
    ''' </summary>
    Private Sub cboRecord_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboRecord.KeyPress
        If e.KeyChar = "0"c Or e.KeyChar = "1"c Or e.KeyChar = "2"c Or e.KeyChar = "3"c Or e.KeyChar = "4"c _
        Or e.KeyChar = "5"c Or e.KeyChar = "6"c Or e.KeyChar = "7"c Or e.KeyChar = "8"c Or e.KeyChar = "9"c _
        Or e.KeyChar = vbCr Or e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
#End Region

#Region " Time  "
    Private Sub TimeItem_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeItem.CheckStateChanged
        ' CheckState converts to Boolean, with Checked as True and Unchecked as False. Checking
        ' either timestamp option unchecks the other, so at most one stamp style is active.
        If TimeItem.CheckState Then
            DateTimeItem.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub DateTimeItem_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimeItem.CheckStateChanged
        If DateTimeItem.CheckState Then
            TimeItem.CheckState = CheckState.Unchecked
        End If
    End Sub
#End Region

#Region " Font Size "
    Private Sub Item_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item_L.Click
        font_L()
    End Sub
    ''' <summary>
    ''' Each size routine checks its own menu item and unchecks the other two, which
    ''' Main_FormClosing relies on. It keeps the log boxes' font name, style and unit and changes
    ''' only the size: 12 point here, 10 for medium and 8 for small.
    ''' </summary>
    Private Sub font_L()
        Item_L.Checked = True
        Item_M.Checked = False
        Item_S.Checked = False
        richRCV.Font = New Font(richRCV.Font.Name, 12, richRCV.Font.Style, richRCV.Font.Unit)
        richRCV16.Font = New Font(richRCV16.Font.Name, 12, richRCV16.Font.Style, richRCV16.Font.Unit)
    End Sub
    Private Sub Item_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item_M.Click
        font_M()
    End Sub
    Private Sub font_M()
        Item_L.Checked = False
        Item_M.Checked = True
        Item_S.Checked = False
        richRCV.Font = New Font(richRCV.Font.Name, 10, richRCV.Font.Style, richRCV.Font.Unit)
        richRCV16.Font = New Font(richRCV16.Font.Name, 10, richRCV16.Font.Style, richRCV16.Font.Unit)
    End Sub
    Private Sub Item_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item_S.Click
        font_S()
    End Sub
    Private Sub font_S()
        Item_L.Checked = False
        Item_M.Checked = False
        Item_S.Checked = True
        richRCV.Font = New Font(richRCV.Font.Name, 8, richRCV.Font.Style, richRCV.Font.Unit)
        richRCV16.Font = New Font(richRCV16.Font.Name, 8, richRCV16.Font.Style, richRCV16.Font.Unit)
    End Sub
#End Region

#End Region

End Class
