<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AsciiOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AsciiOption))
        Me.BoxEnd = New System.Windows.Forms.GroupBox()
        Me.rdoEnd3 = New System.Windows.Forms.RadioButton()
        Me.rdoEnd2 = New System.Windows.Forms.RadioButton()
        Me.rdoEnd1 = New System.Windows.Forms.RadioButton()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.BoxEnd.SuspendLayout()
        Me.SuspendLayout()
        '
        'BoxEnd
        '
        Me.BoxEnd.Controls.Add(Me.rdoEnd3)
        Me.BoxEnd.Controls.Add(Me.rdoEnd2)
        Me.BoxEnd.Controls.Add(Me.rdoEnd1)
        Me.BoxEnd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxEnd.Location = New System.Drawing.Point(14, 12)
        Me.BoxEnd.Name = "BoxEnd"
        Me.BoxEnd.Size = New System.Drawing.Size(248, 119)
        Me.BoxEnd.TabIndex = 1
        Me.BoxEnd.TabStop = False
        Me.BoxEnd.Text = "ASCII 傳送結尾"
        '
        'rdoEnd3
        '
        Me.rdoEnd3.AutoSize = True
        Me.rdoEnd3.Location = New System.Drawing.Point(20, 83)
        Me.rdoEnd3.Name = "rdoEnd3"
        Me.rdoEnd3.Size = New System.Drawing.Size(207, 20)
        Me.rdoEnd3.TabIndex = 2
        Me.rdoEnd3.Text = "加入 CR LF 字元 (0xD 0xA)"
        Me.rdoEnd3.UseVisualStyleBackColor = True
        '
        'rdoEnd2
        '
        Me.rdoEnd2.AutoSize = True
        Me.rdoEnd2.Location = New System.Drawing.Point(20, 56)
        Me.rdoEnd2.Name = "rdoEnd2"
        Me.rdoEnd2.Size = New System.Drawing.Size(158, 20)
        Me.rdoEnd2.TabIndex = 1
        Me.rdoEnd2.Text = "加入 CR 字元 (0xD)"
        Me.rdoEnd2.UseVisualStyleBackColor = True
        '
        'rdoEnd1
        '
        Me.rdoEnd1.AutoSize = True
        Me.rdoEnd1.Checked = True
        Me.rdoEnd1.Location = New System.Drawing.Point(20, 29)
        Me.rdoEnd1.Name = "rdoEnd1"
        Me.rdoEnd1.Size = New System.Drawing.Size(122, 20)
        Me.rdoEnd1.TabIndex = 0
        Me.rdoEnd1.TabStop = True
        Me.rdoEnd1.Text = "不加任何字元"
        Me.rdoEnd1.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(283, 91)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(82, 42)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "確定"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'AsciiOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 146)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BoxEnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AsciiOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ASCII 選項"
        Me.BoxEnd.ResumeLayout(False)
        Me.BoxEnd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents BoxEnd As System.Windows.Forms.GroupBox
    Friend WithEvents rdoEnd3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEnd2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEnd1 As System.Windows.Forms.RadioButton
End Class
