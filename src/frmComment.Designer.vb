<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComment
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtbComment = New System.Windows.Forms.RichTextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnBold = New System.Windows.Forms.Button()
        Me.btnItalic = New System.Windows.Forms.Button()
        Me.btnUnderline = New System.Windows.Forms.Button()
        Me.mnsColor = New System.Windows.Forms.MenuStrip()
        Me.tsmiNormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRed = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsColor.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbComment
        '
        Me.rtbComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rtbComment.Location = New System.Drawing.Point(12, 12)
        Me.rtbComment.MaxLength = 1000
        Me.rtbComment.Name = "rtbComment"
        Me.rtbComment.Size = New System.Drawing.Size(435, 320)
        Me.rtbComment.TabIndex = 0
        Me.rtbComment.Text = ""
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(372, 338)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnBold
        '
        Me.btnBold.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBold.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBold.Location = New System.Drawing.Point(12, 338)
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(26, 23)
        Me.btnBold.TabIndex = 3
        Me.btnBold.Text = "B"
        Me.btnBold.UseVisualStyleBackColor = True
        '
        'btnItalic
        '
        Me.btnItalic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnItalic.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnItalic.Location = New System.Drawing.Point(44, 338)
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(26, 23)
        Me.btnItalic.TabIndex = 3
        Me.btnItalic.Text = "I"
        Me.btnItalic.UseVisualStyleBackColor = True
        '
        'btnUnderline
        '
        Me.btnUnderline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnderline.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUnderline.Location = New System.Drawing.Point(76, 338)
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(26, 23)
        Me.btnUnderline.TabIndex = 3
        Me.btnUnderline.Text = "U"
        Me.btnUnderline.UseVisualStyleBackColor = True
        '
        'mnsColor
        '
        Me.mnsColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mnsColor.BackColor = System.Drawing.Color.White
        Me.mnsColor.Dock = System.Windows.Forms.DockStyle.None
        Me.mnsColor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNormal})
        Me.mnsColor.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.mnsColor.Location = New System.Drawing.Point(105, 341)
        Me.mnsColor.Name = "mnsColor"
        Me.mnsColor.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnsColor.Size = New System.Drawing.Size(35, 20)
        Me.mnsColor.Stretch = False
        Me.mnsColor.TabIndex = 5
        Me.mnsColor.TabStop = True
        Me.mnsColor.Text = "MenuStrip1"
        '
        'tsmiNormal
        '
        Me.tsmiNormal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.tsmiRed, Me.tsmiBlue, Me.tsmiGreen})
        Me.tsmiNormal.Name = "tsmiNormal"
        Me.tsmiNormal.Size = New System.Drawing.Size(29, 16)
        Me.tsmiNormal.Text = "色"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.White
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem3.Text = "標準"
        '
        'tsmiRed
        '
        Me.tsmiRed.BackColor = System.Drawing.Color.White
        Me.tsmiRed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmiRed.ForeColor = System.Drawing.Color.Red
        Me.tsmiRed.Name = "tsmiRed"
        Me.tsmiRed.Size = New System.Drawing.Size(94, 22)
        Me.tsmiRed.Text = "赤"
        '
        'tsmiBlue
        '
        Me.tsmiBlue.BackColor = System.Drawing.Color.White
        Me.tsmiBlue.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmiBlue.ForeColor = System.Drawing.Color.Blue
        Me.tsmiBlue.Name = "tsmiBlue"
        Me.tsmiBlue.Size = New System.Drawing.Size(94, 22)
        Me.tsmiBlue.Text = "青"
        '
        'tsmiGreen
        '
        Me.tsmiGreen.BackColor = System.Drawing.Color.White
        Me.tsmiGreen.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tsmiGreen.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsmiGreen.Name = "tsmiGreen"
        Me.tsmiGreen.Size = New System.Drawing.Size(94, 22)
        Me.tsmiGreen.Text = "緑"
        '
        'frmComment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnUnderline)
        Me.Controls.Add(Me.btnItalic)
        Me.Controls.Add(Me.btnBold)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.rtbComment)
        Me.Controls.Add(Me.mnsColor)
        Me.MainMenuStrip = Me.mnsColor
        Me.Name = "frmComment"
        Me.Text = "解説"
        Me.mnsColor.ResumeLayout(False)
        Me.mnsColor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtbComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnBold As System.Windows.Forms.Button
    Friend WithEvents btnItalic As System.Windows.Forms.Button
    Friend WithEvents btnUnderline As System.Windows.Forms.Button
    Friend WithEvents mnsColor As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmiNormal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGreen As System.Windows.Forms.ToolStripMenuItem
End Class
