<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.檔案MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.endItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.檢視MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateTimeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.recSendItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearLogItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Item_L = New System.Windows.Forms.ToolStripMenuItem()
        Me.Item_M = New System.Windows.Forms.ToolStripMenuItem()
        Me.Item_S = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.calcItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選項MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOptItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.說明MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASCII1Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASCII2Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deviceItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.boxPort = New System.Windows.Forms.GroupBox()
        Me.cboStopBit = New System.Windows.Forms.ComboBox()
        Me.cboParity = New System.Windows.Forms.ComboBox()
        Me.cboDataBit = New System.Windows.Forms.ComboBox()
        Me.cboSpeed = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboCom = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboRecord = New System.Windows.Forms.ComboBox()
        Me.TabReceive = New System.Windows.Forms.TabControl()
        Me.TabHEX = New System.Windows.Forms.TabPage()
        Me.richRCV16 = New System.Windows.Forms.RichTextBox()
        Me.TabASCII = New System.Windows.Forms.TabPage()
        Me.richRCV = New System.Windows.Forms.RichTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboHex = New System.Windows.Forms.ComboBox()
        Me.boxHEX = New System.Windows.Forms.GroupBox()
        Me.btnHexSend = New System.Windows.Forms.Button()
        Me.boxASCII = New System.Windows.Forms.GroupBox()
        Me.lblAscOpt = New System.Windows.Forms.Label()
        Me.cboASCII = New System.Windows.Forms.ComboBox()
        Me.btnOption = New System.Windows.Forms.Button()
        Me.btnAsciiSend = New System.Windows.Forms.Button()
        Me.SendTimer = New System.Windows.Forms.Timer(Me.components)
        Me.picWeb = New System.Windows.Forms.PictureBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.chkRecStop = New System.Windows.Forms.CheckBox()
        Me.SaveAsDialog = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.boxPort.SuspendLayout()
        Me.TabReceive.SuspendLayout()
        Me.TabHEX.SuspendLayout()
        Me.TabASCII.SuspendLayout()
        Me.boxHEX.SuspendLayout()
        Me.boxASCII.SuspendLayout()
        CType(Me.picWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.檔案MenuItem, Me.檢視MenuItem, Me.ToolMenuItem, Me.選項MenuItem, Me.說明MenuItem, Me.ZoomItem, Me.deviceItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1071, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '檔案MenuItem
        '
        Me.檔案MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveAsItem, Me.saveItem, Me.endItem})
        Me.檔案MenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.檔案MenuItem.Image = CType(resources.GetObject("檔案MenuItem.Image"), System.Drawing.Image)
        Me.檔案MenuItem.Name = "檔案MenuItem"
        Me.檔案MenuItem.Size = New System.Drawing.Size(76, 20)
        Me.檔案MenuItem.Text = "檔案(&F)"
        '
        'SaveAsItem
        '
        Me.SaveAsItem.Image = CType(resources.GetObject("SaveAsItem.Image"), System.Drawing.Image)
        Me.SaveAsItem.Name = "SaveAsItem"
        Me.SaveAsItem.Size = New System.Drawing.Size(140, 22)
        Me.SaveAsItem.Text = "另存新檔(&A)"
        '
        'saveItem
        '
        Me.saveItem.Image = CType(resources.GetObject("saveItem.Image"), System.Drawing.Image)
        Me.saveItem.Name = "saveItem"
        Me.saveItem.Size = New System.Drawing.Size(140, 22)
        Me.saveItem.Text = "存檔(&S)"
        '
        'endItem
        '
        Me.endItem.Image = CType(resources.GetObject("endItem.Image"), System.Drawing.Image)
        Me.endItem.Name = "endItem"
        Me.endItem.Size = New System.Drawing.Size(140, 22)
        Me.endItem.Text = "結束(&X)"
        '
        '檢視MenuItem
        '
        Me.檢視MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimeItem, Me.DateTimeItem, Me.recSendItem, Me.ClearLogItem, Me.FontItem})
        Me.檢視MenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.檢視MenuItem.Image = CType(resources.GetObject("檢視MenuItem.Image"), System.Drawing.Image)
        Me.檢視MenuItem.Name = "檢視MenuItem"
        Me.檢視MenuItem.Size = New System.Drawing.Size(77, 20)
        Me.檢視MenuItem.Text = "檢視(&V)"
        '
        'TimeItem
        '
        Me.TimeItem.CheckOnClick = True
        Me.TimeItem.Name = "TimeItem"
        Me.TimeItem.Size = New System.Drawing.Size(201, 22)
        Me.TimeItem.Text = "記錄時間(&T)"
        '
        'DateTimeItem
        '
        Me.DateTimeItem.CheckOnClick = True
        Me.DateTimeItem.Name = "DateTimeItem"
        Me.DateTimeItem.Size = New System.Drawing.Size(201, 22)
        Me.DateTimeItem.Text = "記錄日期及時間(&D)"
        '
        'recSendItem
        '
        Me.recSendItem.CheckOnClick = True
        Me.recSendItem.Name = "recSendItem"
        Me.recSendItem.Size = New System.Drawing.Size(201, 22)
        Me.recSendItem.Text = "記錄傳送數據(&S)"
        '
        'ClearLogItem
        '
        Me.ClearLogItem.CheckOnClick = True
        Me.ClearLogItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearLogItem.Name = "ClearLogItem"
        Me.ClearLogItem.Size = New System.Drawing.Size(201, 22)
        Me.ClearLogItem.Text = "開啟通訊埠清除記錄(&C)"
        '
        'FontItem
        '
        Me.FontItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Item_L, Me.Item_M, Me.Item_S})
        Me.FontItem.Name = "FontItem"
        Me.FontItem.Size = New System.Drawing.Size(201, 22)
        Me.FontItem.Text = "字型(&F)"
        '
        'Item_L
        '
        Me.Item_L.CheckOnClick = True
        Me.Item_L.Name = "Item_L"
        Me.Item_L.Size = New System.Drawing.Size(106, 22)
        Me.Item_L.Text = "大(&L)"
        '
        'Item_M
        '
        Me.Item_M.CheckOnClick = True
        Me.Item_M.Name = "Item_M"
        Me.Item_M.Size = New System.Drawing.Size(106, 22)
        Me.Item_M.Text = "中(&M)"
        '
        'Item_S
        '
        Me.Item_S.CheckOnClick = True
        Me.Item_S.Name = "Item_S"
        Me.Item_S.Size = New System.Drawing.Size(106, 22)
        Me.Item_S.Text = "小(&S)"
        '
        'ToolMenuItem
        '
        Me.ToolMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.calcItem})
        Me.ToolMenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolMenuItem.Image = CType(resources.GetObject("ToolMenuItem.Image"), System.Drawing.Image)
        Me.ToolMenuItem.Name = "ToolMenuItem"
        Me.ToolMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.ToolMenuItem.Text = "工具(&T)"
        '
        'calcItem
        '
        Me.calcItem.Image = CType(resources.GetObject("calcItem.Image"), System.Drawing.Image)
        Me.calcItem.Name = "calcItem"
        Me.calcItem.Size = New System.Drawing.Size(129, 22)
        Me.calcItem.Text = "小算盤(&C)"
        '
        '選項MenuItem
        '
        Me.選項MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendOptItem})
        Me.選項MenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.選項MenuItem.Image = CType(resources.GetObject("選項MenuItem.Image"), System.Drawing.Image)
        Me.選項MenuItem.Name = "選項MenuItem"
        Me.選項MenuItem.Size = New System.Drawing.Size(79, 20)
        Me.選項MenuItem.Text = "選項(&O)"
        '
        'SendOptItem
        '
        Me.SendOptItem.Image = CType(resources.GetObject("SendOptItem.Image"), System.Drawing.Image)
        Me.SendOptItem.Name = "SendOptItem"
        Me.SendOptItem.Size = New System.Drawing.Size(140, 22)
        Me.SendOptItem.Text = "連續傳送(&S)"
        '
        '說明MenuItem
        '
        Me.說明MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ASCII1Item, Me.ASCII2Item, Me.aboutItem})
        Me.說明MenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.說明MenuItem.Image = CType(resources.GetObject("說明MenuItem.Image"), System.Drawing.Image)
        Me.說明MenuItem.Name = "說明MenuItem"
        Me.說明MenuItem.Size = New System.Drawing.Size(78, 20)
        Me.說明MenuItem.Text = "說明(&H)"
        '
        'ASCII1Item
        '
        Me.ASCII1Item.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASCII1Item.Image = CType(resources.GetObject("ASCII1Item.Image"), System.Drawing.Image)
        Me.ASCII1Item.Name = "ASCII1Item"
        Me.ASCII1Item.Size = New System.Drawing.Size(211, 22)
        Me.ASCII1Item.Text = "ASCII 0-127(&X)"
        '
        'ASCII2Item
        '
        Me.ASCII2Item.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASCII2Item.Image = CType(resources.GetObject("ASCII2Item.Image"), System.Drawing.Image)
        Me.ASCII2Item.Name = "ASCII2Item"
        Me.ASCII2Item.Size = New System.Drawing.Size(211, 22)
        Me.ASCII2Item.Text = "ASCII 128-255(&Y)"
        '
        'aboutItem
        '
        Me.aboutItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aboutItem.Image = CType(resources.GetObject("aboutItem.Image"), System.Drawing.Image)
        Me.aboutItem.Name = "aboutItem"
        Me.aboutItem.Size = New System.Drawing.Size(211, 22)
        Me.aboutItem.Text = "關於 SerialPort Test(&A)"
        '
        'ZoomItem
        '
        Me.ZoomItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ZoomItem.Image = My.Resources.Resources.Zoom_out_02_16
        Me.ZoomItem.Name = "ZoomItem"
        Me.ZoomItem.Size = New System.Drawing.Size(75, 20)
        Me.ZoomItem.Text = "精簡(&Z)"
        '
        'deviceItem
        '
        Me.deviceItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.deviceItem.Image = CType(resources.GetObject("deviceItem.Image"), System.Drawing.Image)
        Me.deviceItem.Name = "deviceItem"
        Me.deviceItem.Size = New System.Drawing.Size(112, 20)
        Me.deviceItem.Text = "裝置管理員(&H)"
        '
        'boxPort
        '
        Me.boxPort.Controls.Add(Me.cboStopBit)
        Me.boxPort.Controls.Add(Me.cboParity)
        Me.boxPort.Controls.Add(Me.cboDataBit)
        Me.boxPort.Controls.Add(Me.cboSpeed)
        Me.boxPort.Controls.Add(Me.Label2)
        Me.boxPort.Controls.Add(Me.Label6)
        Me.boxPort.Controls.Add(Me.Label8)
        Me.boxPort.Controls.Add(Me.Label9)
        Me.boxPort.Controls.Add(Me.cboCom)
        Me.boxPort.Controls.Add(Me.Label1)
        Me.boxPort.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxPort.Location = New System.Drawing.Point(579, 304)
        Me.boxPort.Name = "boxPort"
        Me.boxPort.Size = New System.Drawing.Size(208, 220)
        Me.boxPort.TabIndex = 5
        Me.boxPort.TabStop = False
        Me.boxPort.Text = "傳輸設定"
        '
        'cboStopBit
        '
        Me.cboStopBit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStopBit.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboStopBit.Items.AddRange(New Object() {"0", "1", "2"})
        Me.cboStopBit.Location = New System.Drawing.Point(88, 178)
        Me.cboStopBit.Name = "cboStopBit"
        Me.cboStopBit.Size = New System.Drawing.Size(98, 27)
        Me.cboStopBit.TabIndex = 9
        '
        'cboParity
        '
        Me.cboParity.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParity.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboParity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cboParity.Location = New System.Drawing.Point(88, 140)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.Size = New System.Drawing.Size(98, 27)
        Me.cboParity.TabIndex = 7
        '
        'cboDataBit
        '
        Me.cboDataBit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDataBit.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboDataBit.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.cboDataBit.Location = New System.Drawing.Point(88, 102)
        Me.cboDataBit.Name = "cboDataBit"
        Me.cboDataBit.Size = New System.Drawing.Size(98, 27)
        Me.cboDataBit.TabIndex = 5
        '
        'cboSpeed
        '
        Me.cboSpeed.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpeed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboSpeed.Items.AddRange(New Object() {"75", "150", "300", "600", "1200", "2400", "4800", "9600", "14400", "19200", "28800", "38400", "57600", "115200", "128000", "187500", "230400", "375000", "460800", "512000", "614400", "921600", "1228800", "1843200", "2457600", "3000000", "3686400", "6000000", "7372800", "12000000"})
        Me.cboSpeed.Location = New System.Drawing.Point(88, 64)
        Me.cboSpeed.Name = "cboSpeed"
        Me.cboSpeed.Size = New System.Drawing.Size(98, 27)
        Me.cboSpeed.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "停止位元:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "檢查位元:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 15)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "資料位元:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "傳輸速率:"
        '
        'cboCom
        '
        Me.cboCom.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboCom.Location = New System.Drawing.Point(88, 26)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(98, 27)
        Me.cboCom.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "通訊埠:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(369, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "記錄筆數:"
        '
        'cboRecord
        '
        Me.cboRecord.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRecord.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboRecord.Items.AddRange(New Object() {"1", "10", "20", "30", "40", "50", "100", "200", "300", "400", "500", "600", "700", "800", "900", "1000"})
        Me.cboRecord.Location = New System.Drawing.Point(427, 32)
        Me.cboRecord.Name = "cboRecord"
        Me.cboRecord.Size = New System.Drawing.Size(70, 23)
        Me.cboRecord.TabIndex = 10
        '
        'TabReceive
        '
        Me.TabReceive.Controls.Add(Me.TabHEX)
        Me.TabReceive.Controls.Add(Me.TabASCII)
        Me.TabReceive.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabReceive.Location = New System.Drawing.Point(12, 37)
        Me.TabReceive.Name = "TabReceive"
        Me.TabReceive.SelectedIndex = 0
        Me.TabReceive.Size = New System.Drawing.Size(554, 583)
        Me.TabReceive.TabIndex = 8
        '
        'TabHEX
        '
        Me.TabHEX.Controls.Add(Me.richRCV16)
        Me.TabHEX.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabHEX.Location = New System.Drawing.Point(4, 24)
        Me.TabHEX.Name = "TabHEX"
        Me.TabHEX.Padding = New System.Windows.Forms.Padding(3)
        Me.TabHEX.Size = New System.Drawing.Size(546, 555)
        Me.TabHEX.TabIndex = 0
        Me.TabHEX.Text = "HEX"
        Me.TabHEX.UseVisualStyleBackColor = True
        '
        'richRCV16
        '
        Me.richRCV16.BackColor = System.Drawing.Color.White
        Me.richRCV16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.richRCV16.Location = New System.Drawing.Point(0, 3)
        Me.richRCV16.Name = "richRCV16"
        Me.richRCV16.ReadOnly = True
        Me.richRCV16.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.richRCV16.Size = New System.Drawing.Size(543, 548)
        Me.richRCV16.TabIndex = 0
        Me.richRCV16.Text = ""
        '
        'TabASCII
        '
        Me.TabASCII.Controls.Add(Me.richRCV)
        Me.TabASCII.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabASCII.Location = New System.Drawing.Point(4, 24)
        Me.TabASCII.Name = "TabASCII"
        Me.TabASCII.Padding = New System.Windows.Forms.Padding(3)
        Me.TabASCII.Size = New System.Drawing.Size(546, 555)
        Me.TabASCII.TabIndex = 1
        Me.TabASCII.Text = "ASCII"
        Me.TabASCII.UseVisualStyleBackColor = True
        '
        'richRCV
        '
        Me.richRCV.BackColor = System.Drawing.Color.Ivory
        Me.richRCV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.richRCV.Location = New System.Drawing.Point(0, 3)
        Me.richRCV.Name = "richRCV"
        Me.richRCV.ReadOnly = True
        Me.richRCV.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.richRCV.Size = New System.Drawing.Size(543, 548)
        Me.richRCV.TabIndex = 15
        Me.richRCV.Text = ""
        '
        'cboHex
        '
        Me.cboHex.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHex.FormattingEnabled = True
        Me.cboHex.Location = New System.Drawing.Point(14, 23)
        Me.cboHex.Name = "cboHex"
        Me.cboHex.Size = New System.Drawing.Size(452, 25)
        Me.cboHex.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cboHex, "使用空格分開")
        '
        'boxHEX
        '
        Me.boxHEX.Controls.Add(Me.cboHex)
        Me.boxHEX.Controls.Add(Me.btnHexSend)
        Me.boxHEX.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxHEX.Location = New System.Drawing.Point(579, 36)
        Me.boxHEX.Name = "boxHEX"
        Me.boxHEX.Size = New System.Drawing.Size(480, 103)
        Me.boxHEX.TabIndex = 6
        Me.boxHEX.TabStop = False
        Me.boxHEX.Text = "HEX"
        '
        'btnHexSend
        '
        Me.btnHexSend.Location = New System.Drawing.Point(373, 56)
        Me.btnHexSend.Name = "btnHexSend"
        Me.btnHexSend.Size = New System.Drawing.Size(93, 33)
        Me.btnHexSend.TabIndex = 1
        Me.btnHexSend.Text = "單筆傳送"
        Me.btnHexSend.UseVisualStyleBackColor = True
        '
        'boxASCII
        '
        Me.boxASCII.Controls.Add(Me.lblAscOpt)
        Me.boxASCII.Controls.Add(Me.cboASCII)
        Me.boxASCII.Controls.Add(Me.btnOption)
        Me.boxASCII.Controls.Add(Me.btnAsciiSend)
        Me.boxASCII.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxASCII.Location = New System.Drawing.Point(579, 154)
        Me.boxASCII.Name = "boxASCII"
        Me.boxASCII.Size = New System.Drawing.Size(480, 103)
        Me.boxASCII.TabIndex = 7
        Me.boxASCII.TabStop = False
        Me.boxASCII.Text = "ASCII"
        '
        'lblAscOpt
        '
        Me.lblAscOpt.AutoSize = True
        Me.lblAscOpt.BackColor = System.Drawing.SystemColors.Window
        Me.lblAscOpt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAscOpt.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAscOpt.Location = New System.Drawing.Point(408, 27)
        Me.lblAscOpt.Name = "lblAscOpt"
        Me.lblAscOpt.Size = New System.Drawing.Size(33, 16)
        Me.lblAscOpt.TabIndex = 9
        Me.lblAscOpt.Text = "\r\n"
        Me.lblAscOpt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboASCII
        '
        Me.cboASCII.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboASCII.FormattingEnabled = True
        Me.cboASCII.Location = New System.Drawing.Point(14, 23)
        Me.cboASCII.Name = "cboASCII"
        Me.cboASCII.Size = New System.Drawing.Size(452, 25)
        Me.cboASCII.TabIndex = 0
        '
        'btnOption
        '
        Me.btnOption.Location = New System.Drawing.Point(14, 56)
        Me.btnOption.Name = "btnOption"
        Me.btnOption.Size = New System.Drawing.Size(59, 33)
        Me.btnOption.TabIndex = 1
        Me.btnOption.Text = "選項"
        Me.btnOption.UseVisualStyleBackColor = True
        '
        'btnAsciiSend
        '
        Me.btnAsciiSend.Location = New System.Drawing.Point(373, 56)
        Me.btnAsciiSend.Name = "btnAsciiSend"
        Me.btnAsciiSend.Size = New System.Drawing.Size(93, 33)
        Me.btnAsciiSend.TabIndex = 1
        Me.btnAsciiSend.Text = "單筆傳送"
        Me.btnAsciiSend.UseVisualStyleBackColor = True
        '
        'SendTimer
        '
        '
        'picWeb
        '
        Me.picWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picWeb.Image = My.Resources.Resources.HMI
        Me.picWeb.Location = New System.Drawing.Point(579, 540)
        Me.picWeb.Name = "picWeb"
        Me.picWeb.Size = New System.Drawing.Size(480, 80)
        Me.picWeb.TabIndex = 25
        Me.picWeb.TabStop = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(945, 309)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(114, 42)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "清除記錄"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.BackColor = System.Drawing.SystemColors.Control
        Me.btnRun.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRun.Image = CType(resources.GetObject("btnRun.Image"), System.Drawing.Image)
        Me.btnRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRun.Location = New System.Drawing.Point(925, 429)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(134, 42)
        Me.btnRun.TabIndex = 1
        Me.btnRun.Text = "開啟通訊埠"
        Me.btnRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.SystemColors.Control
        Me.btnStop.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStop.Location = New System.Drawing.Point(925, 482)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(134, 42)
        Me.btnStop.TabIndex = 2
        Me.btnStop.Text = "關閉通訊埠"
        Me.btnStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'chkRecStop
        '
        Me.chkRecStop.AutoSize = True
        Me.chkRecStop.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRecStop.Location = New System.Drawing.Point(521, 36)
        Me.chkRecStop.Name = "chkRecStop"
        Me.chkRecStop.Size = New System.Drawing.Size(50, 19)
        Me.chkRecStop.TabIndex = 26
        Me.chkRecStop.Text = "停止"
        Me.chkRecStop.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1071, 632)
        Me.Controls.Add(Me.chkRecStop)
        Me.Controls.Add(Me.boxASCII)
        Me.Controls.Add(Me.boxHEX)
        Me.Controls.Add(Me.picWeb)
        Me.Controls.Add(Me.cboRecord)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TabReceive)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.boxPort)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "串口測試"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.boxPort.ResumeLayout(False)
        Me.boxPort.PerformLayout()
        Me.TabReceive.ResumeLayout(False)
        Me.TabHEX.ResumeLayout(False)
        Me.TabASCII.ResumeLayout(False)
        Me.boxHEX.ResumeLayout(False)
        Me.boxASCII.ResumeLayout(False)
        Me.boxASCII.PerformLayout()
        CType(Me.picWeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 檔案MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 檢視MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 說明MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents boxPort As System.Windows.Forms.GroupBox
    Friend WithEvents cboStopBit As System.Windows.Forms.ComboBox
    Friend WithEvents cboParity As System.Windows.Forms.ComboBox
    Friend WithEvents cboDataBit As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboRecord As System.Windows.Forms.ComboBox
    Friend WithEvents TabReceive As System.Windows.Forms.TabControl
    Friend WithEvents TabHEX As System.Windows.Forms.TabPage
    Friend WithEvents richRCV16 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabASCII As System.Windows.Forms.TabPage
    Friend WithEvents richRCV As System.Windows.Forms.RichTextBox
    Friend WithEvents endItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picWeb As System.Windows.Forms.PictureBox
    Friend WithEvents saveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents ToolMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents boxHEX As System.Windows.Forms.GroupBox
    Friend WithEvents btnHexSend As System.Windows.Forms.Button
    Friend WithEvents cboHex As System.Windows.Forms.ComboBox
    Friend WithEvents boxASCII As System.Windows.Forms.GroupBox
    Friend WithEvents cboASCII As System.Windows.Forms.ComboBox
    Friend WithEvents btnAsciiSend As System.Windows.Forms.Button
    Friend WithEvents aboutItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ASCII1Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ASCII2Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendTimer As System.Windows.Forms.Timer
    Friend WithEvents TimeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents recSendItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選項MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendOptItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOption As System.Windows.Forms.Button
    Friend WithEvents ClearLogItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkRecStop As System.Windows.Forms.CheckBox
    Friend WithEvents calcItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deviceItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblAscOpt As System.Windows.Forms.Label
    Friend WithEvents FontItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item_L As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item_M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item_S As System.Windows.Forms.ToolStripMenuItem

End Class
