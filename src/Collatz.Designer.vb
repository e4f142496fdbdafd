<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Collatz
    Inherits System.Windows.Forms.Form

    'Form はコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Collatz))
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.cmdCalc = New System.Windows.Forms.Button()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelInput = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelMax = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelNumber = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtResult
        '
        Me.txtResult.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtResult.Location = New System.Drawing.Point(12, 38)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult.Size = New System.Drawing.Size(260, 170)
        Me.txtResult.TabIndex = 2
        Me.txtResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdCalc
        '
        Me.cmdCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCalc.Location = New System.Drawing.Point(116, 214)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(75, 23)
        Me.cmdCalc.TabIndex = 3
        Me.cmdCalc.Text = "計算(&C)"
        Me.cmdCalc.UseVisualStyleBackColor = True
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelInput, Me.ToolStripStatusLabelMax, Me.ToolStripStatusLabelNumber})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 240)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(284, 23)
        Me.StatusStrip.TabIndex = 4
        '
        'ToolStripStatusLabelInput
        '
        Me.ToolStripStatusLabelInput.Name = "ToolStripStatusLabelInput"
        Me.ToolStripStatusLabelInput.Size = New System.Drawing.Size(48, 18)
        Me.ToolStripStatusLabelInput.Text = "Input: "
        '
        'ToolStripStatusLabelMax
        '
        Me.ToolStripStatusLabelMax.Name = "ToolStripStatusLabelMax"
        Me.ToolStripStatusLabelMax.Size = New System.Drawing.Size(41, 18)
        Me.ToolStripStatusLabelMax.Text = "Max: "
        '
        'ToolStripStatusLabelNumber
        '
        Me.ToolStripStatusLabelNumber.Name = "ToolStripStatusLabelNumber"
        Me.ToolStripStatusLabelNumber.Size = New System.Drawing.Size(64, 18)
        Me.ToolStripStatusLabelNumber.Text = "Number: "
        '
        'cmdReset
        '
        Me.cmdReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReset.Location = New System.Drawing.Point(197, 214)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(75, 23)
        Me.cmdReset.TabIndex = 4
        Me.cmdReset.Text = "リセット(&R)"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'txtInput
        '
        Me.txtInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInput.Location = New System.Drawing.Point(12, 12)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(260, 20)
        Me.txtInput.TabIndex = 1
        Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Collatz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 263)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.txtResult)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Collatz"
        Me.Tag = ""
        Me.Text = "Collatz"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelMax As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelNumber As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelInput As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox

End Class
