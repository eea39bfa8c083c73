<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SendOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SendOption))
        Me.BoxMode = New System.Windows.Forms.GroupBox
        Me.rdoSend3 = New System.Windows.Forms.RadioButton
        Me.rdoSend2 = New System.Windows.Forms.RadioButton
        Me.rdoSend1 = New System.Windows.Forms.RadioButton
        Me.BoxSend = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSendTime = New System.Windows.Forms.ComboBox
        Me.BoxReturn = New System.Windows.Forms.GroupBox
        Me.cboRetry = New System.Windows.Forms.ComboBox
        Me.cboDelay = New System.Windows.Forms.ComboBox
        Me.cboTimeout = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.BoxMode.SuspendLayout()
        Me.BoxSend.SuspendLayout()
        Me.BoxReturn.SuspendLayout()
        Me.SuspendLayout()
        '
        'BoxMode
        '
        Me.BoxMode.Controls.Add(Me.rdoSend3)
        Me.BoxMode.Controls.Add(Me.rdoSend2)
        Me.BoxMode.Controls.Add(Me.rdoSend1)
        Me.BoxMode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxMode.Location = New System.Drawing.Point(14, 13)
        Me.BoxMode.Name = "BoxMode"
        Me.BoxMode.Size = New System.Drawing.Size(150, 119)
        Me.BoxMode.TabIndex = 1
        Me.BoxMode.TabStop = False
        Me.BoxMode.Text = "傳送方式"
        '
        'rdoSend3
        '
        Me.rdoSend3.AutoSize = True
        Me.rdoSend3.Enabled = False
        Me.rdoSend3.Location = New System.Drawing.Point(19, 83)
        Me.rdoSend3.Name = "rdoSend3"
        Me.rdoSend3.Size = New System.Drawing.Size(90, 20)
        Me.rdoSend3.TabIndex = 2
        Me.rdoSend3.Text = "回應傳送"
        Me.rdoSend3.UseVisualStyleBackColor = True
        '
        'rdoSend2
        '
        Me.rdoSend2.AutoSize = True
        Me.rdoSend2.Location = New System.Drawing.Point(19, 56)
        Me.rdoSend2.Name = "rdoSend2"
        Me.rdoSend2.Size = New System.Drawing.Size(90, 20)
        Me.rdoSend2.TabIndex = 1
        Me.rdoSend2.Text = "連續傳送"
        Me.rdoSend2.UseVisualStyleBackColor = True
        '
        'rdoSend1
        '
        Me.rdoSend1.AutoSize = True
        Me.rdoSend1.Checked = True
        Me.rdoSend1.Location = New System.Drawing.Point(19, 29)
        Me.rdoSend1.Name = "rdoSend1"
        Me.rdoSend1.Size = New System.Drawing.Size(90, 20)
        Me.rdoSend1.TabIndex = 0
        Me.rdoSend1.TabStop = True
        Me.rdoSend1.Text = "單筆傳送"
        Me.rdoSend1.UseVisualStyleBackColor = True
        '
        'BoxSend
        '
        Me.BoxSend.Controls.Add(Me.Label1)
        Me.BoxSend.Controls.Add(Me.cboSendTime)
        Me.BoxSend.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxSend.Location = New System.Drawing.Point(14, 147)
        Me.BoxSend.Name = "BoxSend"
        Me.BoxSend.Size = New System.Drawing.Size(150, 75)
        Me.BoxSend.TabIndex = 2
        Me.BoxSend.TabStop = False
        Me.BoxSend.Text = "連續傳送時間"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(97, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "秒"
        '
        'cboSendTime
        '
        Me.cboSendTime.FormattingEnabled = True
        Me.cboSendTime.Items.AddRange(New Object() {"0.01", "0.02", "0.03", "0.04", "0.05", "0.06", "0.07", "0.08", "0.09", "0.1", "0.2", "0.3", "0.4", "0.5", "0.6", "0.7", "0.8", "0.9", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboSendTime.Location = New System.Drawing.Point(19, 31)
        Me.cboSendTime.Name = "cboSendTime"
        Me.cboSendTime.Size = New System.Drawing.Size(76, 24)
        Me.cboSendTime.TabIndex = 0
        Me.cboSendTime.Text = "1"
        '
        'BoxReturn
        '
        Me.BoxReturn.Controls.Add(Me.cboRetry)
        Me.BoxReturn.Controls.Add(Me.cboDelay)
        Me.BoxReturn.Controls.Add(Me.cboTimeout)
        Me.BoxReturn.Controls.Add(Me.Label6)
        Me.BoxReturn.Controls.Add(Me.Label3)
        Me.BoxReturn.Controls.Add(Me.Label4)
        Me.BoxReturn.Controls.Add(Me.Label5)
        Me.BoxReturn.Controls.Add(Me.Label2)
        Me.BoxReturn.Enabled = False
        Me.BoxReturn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxReturn.Location = New System.Drawing.Point(185, 13)
        Me.BoxReturn.Name = "BoxReturn"
        Me.BoxReturn.Size = New System.Drawing.Size(213, 136)
        Me.BoxReturn.TabIndex = 3
        Me.BoxReturn.TabStop = False
        Me.BoxReturn.Text = "回應傳送"
        '
        'cboRetry
        '
        Me.cboRetry.FormattingEnabled = True
        Me.cboRetry.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboRetry.Location = New System.Drawing.Point(90, 93)
        Me.cboRetry.Name = "cboRetry"
        Me.cboRetry.Size = New System.Drawing.Size(68, 24)
        Me.cboRetry.TabIndex = 7
        Me.cboRetry.Text = "1"
        '
        'cboDelay
        '
        Me.cboDelay.FormattingEnabled = True
        Me.cboDelay.Items.AddRange(New Object() {"0", "0.1", "0.2", "0.3", "0.4", "0.5", "0.6", "0.7", "0.8", "0.9", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDelay.Location = New System.Drawing.Point(90, 60)
        Me.cboDelay.Name = "cboDelay"
        Me.cboDelay.Size = New System.Drawing.Size(68, 24)
        Me.cboDelay.TabIndex = 4
        Me.cboDelay.Text = "0"
        '
        'cboTimeout
        '
        Me.cboTimeout.FormattingEnabled = True
        Me.cboTimeout.Items.AddRange(New Object() {"0.1", "0.2", "0.3", "0.4", "0.5", "0.6", "0.7", "0.8", "0.9", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboTimeout.Location = New System.Drawing.Point(90, 27)
        Me.cboTimeout.Name = "cboTimeout"
        Me.cboTimeout.Size = New System.Drawing.Size(68, 24)
        Me.cboTimeout.TabIndex = 1
        Me.cboTimeout.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(160, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "秒"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(160, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "秒"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "通訊愈時"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "重試次數"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "延遲傳送"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(316, 181)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(82, 42)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "確定"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'SendOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 236)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BoxReturn)
        Me.Controls.Add(Me.BoxSend)
        Me.Controls.Add(Me.BoxMode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SendOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "傳送選項"
        Me.BoxMode.ResumeLayout(False)
        Me.BoxMode.PerformLayout()
        Me.BoxSend.ResumeLayout(False)
        Me.BoxSend.PerformLayout()
        Me.BoxReturn.ResumeLayout(False)
        Me.BoxReturn.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BoxMode As System.Windows.Forms.GroupBox
    Friend WithEvents BoxSend As System.Windows.Forms.GroupBox
    Friend WithEvents BoxReturn As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents rdoSend3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSend2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSend1 As System.Windows.Forms.RadioButton
    Friend WithEvents cboSendTime As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTimeout As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboRetry As System.Windows.Forms.ComboBox
    Friend WithEvents cboDelay As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
