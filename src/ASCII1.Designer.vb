<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ASCII1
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
        Me.lvwTable = New System.Windows.Forms.ListView()
        Me.colDec = New System.Windows.Forms.ColumnHeader()
        Me.colHex = New System.Windows.Forms.ColumnHeader()
        Me.colChar = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lvwTable
        '
        Me.lvwTable.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDec, Me.colHex, Me.colChar})
        Me.lvwTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwTable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwTable.FullRowSelect = True
        Me.lvwTable.GridLines = True
        Me.lvwTable.Location = New System.Drawing.Point(0, 0)
        Me.lvwTable.Name = "lvwTable"
        Me.lvwTable.Size = New System.Drawing.Size(284, 461)
        Me.lvwTable.TabIndex = 0
        Me.lvwTable.UseCompatibleStateImageBehavior = False
        Me.lvwTable.View = System.Windows.Forms.View.Details
        '
        'colDec
        '
        Me.colDec.Text = "十進位"
        Me.colDec.Width = 80
        '
        'colHex
        '
        Me.colHex.Text = "十六進位"
        Me.colHex.Width = 80
        '
        'colChar
        '
        Me.colChar.Text = "字元"
        Me.colChar.Width = 90
        '
        'ASCII1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 461)
        Me.Controls.Add(Me.lvwTable)
        Me.MaximizeBox = False
        Me.Name = "ASCII1"
        Me.Text = "ASCII 0-127"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvwTable As System.Windows.Forms.ListView
    Friend WithEvents colDec As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHex As System.Windows.Forms.ColumnHeader
    Friend WithEvents colChar As System.Windows.Forms.ColumnHeader
End Class
