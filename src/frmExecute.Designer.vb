<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExecute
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblSelect4 = New System.Windows.Forms.Label()
        Me.lblSelect3 = New System.Windows.Forms.Label()
        Me.lblSelect2 = New System.Windows.Forms.Label()
        Me.lblSelect1 = New System.Windows.Forms.Label()
        Me.rbnSelect4 = New System.Windows.Forms.RadioButton()
        Me.rbnSelect3 = New System.Windows.Forms.RadioButton()
        Me.rbnSelect2 = New System.Windows.Forms.RadioButton()
        Me.rbnSelect1 = New System.Windows.Forms.RadioButton()
        Me.lblStatement = New System.Windows.Forms.Label()
        Me.lblHead = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblHit = New System.Windows.Forms.Label()
        Me.lblNow = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnEscape = New System.Windows.Forms.Button()
        Me.btnLose = New System.Windows.Forms.Button()
        Me.btnDecide = New System.Windows.Forms.Button()
        Me.btnCommentShow = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSelect4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSelect3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSelect2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSelect1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbnSelect4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbnSelect3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbnSelect2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbnSelect1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblStatement)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblHead)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblID)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblTotal)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblHit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblNow)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnEscape)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnLose)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCommentShow)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnDecide)
        Me.SplitContainer1.Size = New System.Drawing.Size(551, 492)
        Me.SplitContainer1.SplitterDistance = 409
        Me.SplitContainer1.TabIndex = 0
        '
        'lblSelect4
        '
        Me.lblSelect4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelect4.ForeColor = System.Drawing.Color.Black
        Me.lblSelect4.Location = New System.Drawing.Point(77, 346)
        Me.lblSelect4.Name = "lblSelect4"
        Me.lblSelect4.Size = New System.Drawing.Size(413, 54)
        Me.lblSelect4.TabIndex = 0
        Me.lblSelect4.Text = "Loading..."
        '
        'lblSelect3
        '
        Me.lblSelect3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelect3.ForeColor = System.Drawing.Color.Black
        Me.lblSelect3.Location = New System.Drawing.Point(77, 283)
        Me.lblSelect3.Name = "lblSelect3"
        Me.lblSelect3.Size = New System.Drawing.Size(413, 54)
        Me.lblSelect3.TabIndex = 10
        Me.lblSelect3.Text = "Loading..."
        '
        'lblSelect2
        '
        Me.lblSelect2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelect2.ForeColor = System.Drawing.Color.Black
        Me.lblSelect2.Location = New System.Drawing.Point(77, 220)
        Me.lblSelect2.Name = "lblSelect2"
        Me.lblSelect2.Size = New System.Drawing.Size(413, 54)
        Me.lblSelect2.TabIndex = 9
        Me.lblSelect2.Text = "Loading..."
        '
        'lblSelect1
        '
        Me.lblSelect1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelect1.ForeColor = System.Drawing.Color.Black
        Me.lblSelect1.Location = New System.Drawing.Point(77, 157)
        Me.lblSelect1.Name = "lblSelect1"
        Me.lblSelect1.Size = New System.Drawing.Size(413, 54)
        Me.lblSelect1.TabIndex = 8
        Me.lblSelect1.Text = "Loading..."
        '
        'rbnSelect4
        '
        Me.rbnSelect4.AutoSize = True
        Me.rbnSelect4.Location = New System.Drawing.Point(57, 346)
        Me.rbnSelect4.Name = "rbnSelect4"
        Me.rbnSelect4.Size = New System.Drawing.Size(14, 13)
        Me.rbnSelect4.TabIndex = 3
        Me.rbnSelect4.TabStop = True
        Me.rbnSelect4.UseVisualStyleBackColor = True
        '
        'rbnSelect3
        '
        Me.rbnSelect3.AutoSize = True
        Me.rbnSelect3.Location = New System.Drawing.Point(57, 283)
        Me.rbnSelect3.Name = "rbnSelect3"
        Me.rbnSelect3.Size = New System.Drawing.Size(14, 13)
        Me.rbnSelect3.TabIndex = 2
        Me.rbnSelect3.TabStop = True
        Me.rbnSelect3.UseVisualStyleBackColor = True
        '
        'rbnSelect2
        '
        Me.rbnSelect2.AutoSize = True
        Me.rbnSelect2.Location = New System.Drawing.Point(57, 220)
        Me.rbnSelect2.Name = "rbnSelect2"
        Me.rbnSelect2.Size = New System.Drawing.Size(14, 13)
        Me.rbnSelect2.TabIndex = 1
        Me.rbnSelect2.TabStop = True
        Me.rbnSelect2.UseVisualStyleBackColor = True
        '
        'rbnSelect1
        '
        Me.rbnSelect1.AutoSize = True
        Me.rbnSelect1.Location = New System.Drawing.Point(57, 157)
        Me.rbnSelect1.Name = "rbnSelect1"
        Me.rbnSelect1.Size = New System.Drawing.Size(14, 13)
        Me.rbnSelect1.TabIndex = 0
        Me.rbnSelect1.TabStop = True
        Me.rbnSelect1.UseVisualStyleBackColor = True
        '
        'lblStatement
        '
        Me.lblStatement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatement.BackColor = System.Drawing.Color.White
        Me.lblStatement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStatement.Location = New System.Drawing.Point(12, 25)
        Me.lblStatement.Name = "lblStatement"
        Me.lblStatement.Padding = New System.Windows.Forms.Padding(8)
        Me.lblStatement.Size = New System.Drawing.Size(527, 120)
        Me.lblStatement.TabIndex = 7
        Me.lblStatement.Text = "Loading..."
        '
        'lblHead
        '
        Me.lblHead.Location = New System.Drawing.Point(93, 9)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Size = New System.Drawing.Size(194, 16)
        Me.lblHead.TabIndex = 6
        Me.lblHead.Text = "Loading..."
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(12, 9)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(75, 16)
        Me.lblID.TabIndex = 5
        Me.lblID.Text = "Loading..."
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(341, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "問"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(341, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "問正解"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(223, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 12)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "全部で"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(265, 59)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(70, 12)
        Me.lblTotal.TabIndex = 8
        Me.lblTotal.Text = "0"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHit
        '
        Me.lblHit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHit.Location = New System.Drawing.Point(265, 38)
        Me.lblHit.Name = "lblHit"
        Me.lblHit.Size = New System.Drawing.Size(70, 12)
        Me.lblHit.TabIndex = 5
        Me.lblHit.Text = "0"
        Me.lblHit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNow
        '
        Me.lblNow.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNow.Location = New System.Drawing.Point(265, 17)
        Me.lblNow.Name = "lblNow"
        Me.lblNow.Size = New System.Drawing.Size(70, 12)
        Me.lblNow.TabIndex = 3
        Me.lblNow.Text = "0"
        Me.lblNow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(341, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "問目"
        '
        'btnEscape
        '
        Me.btnEscape.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscape.Location = New System.Drawing.Point(464, 12)
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.Size = New System.Drawing.Size(75, 23)
        Me.btnEscape.TabIndex = 2
        Me.btnEscape.Text = "にげる"
        Me.btnEscape.UseVisualStyleBackColor = True
        '
        'btnLose
        '
        Me.btnLose.Location = New System.Drawing.Point(93, 12)
        Me.btnLose.Name = "btnLose"
        Me.btnLose.Size = New System.Drawing.Size(75, 23)
        Me.btnLose.TabIndex = 1
        Me.btnLose.Text = "降参"
        Me.btnLose.UseVisualStyleBackColor = True
        '
        'btnDecide
        '
        Me.btnDecide.Location = New System.Drawing.Point(12, 12)
        Me.btnDecide.Name = "btnDecide"
        Me.btnDecide.Size = New System.Drawing.Size(75, 23)
        Me.btnDecide.TabIndex = 0
        Me.btnDecide.Text = "決定"
        Me.btnDecide.UseVisualStyleBackColor = True
        '
        'btnCommentShow
        '
        Me.btnCommentShow.Enabled = False
        Me.btnCommentShow.Location = New System.Drawing.Point(12, 38)
        Me.btnCommentShow.Name = "btnCommentShow"
        Me.btnCommentShow.Size = New System.Drawing.Size(75, 23)
        Me.btnCommentShow.TabIndex = 0
        Me.btnCommentShow.Text = "解説"
        Me.btnCommentShow.UseVisualStyleBackColor = True
        '
        'frmExecute
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 492)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmExecute"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "__〆（・・ ""）"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblStatement As System.Windows.Forms.Label
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblSelect1 As System.Windows.Forms.Label
    Friend WithEvents rbnSelect4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSelect3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSelect2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSelect1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblSelect4 As System.Windows.Forms.Label
    Friend WithEvents lblSelect3 As System.Windows.Forms.Label
    Friend WithEvents lblSelect2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnEscape As System.Windows.Forms.Button
    Friend WithEvents btnLose As System.Windows.Forms.Button
    Friend WithEvents btnDecide As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblHit As System.Windows.Forms.Label
    Friend WithEvents lblNow As System.Windows.Forms.Label
    Friend WithEvents btnCommentShow As System.Windows.Forms.Button

End Class
