Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColorWave
#Region "Windows フォーム デザイナにより生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents bScr As System.Windows.Forms.HScrollBar
	Public WithEvents gScr As System.Windows.Forms.HScrollBar
	Public WithEvents picCol As System.Windows.Forms.PictureBox
	Public WithEvents rScr As System.Windows.Forms.HScrollBar
	Public WithEvents bLabel As System.Windows.Forms.Label
	Public WithEvents gLabel As System.Windows.Forms.Label
	Public WithEvents rLabel As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerNonUserCode(), System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager
		resources = New System.ComponentModel.ComponentResourceManager(GetType(frmColorWave))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.bScr = New System.Windows.Forms.HScrollBar
		Me.gScr = New System.Windows.Forms.HScrollBar
		Me.picCol = New System.Windows.Forms.PictureBox
		Me.rScr = New System.Windows.Forms.HScrollBar
		Me.bLabel = New System.Windows.Forms.Label
		Me.gLabel = New System.Windows.Forms.Label
		Me.rLabel = New System.Windows.Forms.Label
		CType(Me.picCol, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.bScr.Cursor = System.Windows.Forms.Cursors.Default
		Me.bScr.LargeChange = 1
		Me.bScr.Location = New System.Drawing.Point(8, 56)
		Me.bScr.Maximum = 255
		Me.bScr.Name = "bScr"
		Me.bScr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bScr.Size = New System.Drawing.Size(161, 17)
		Me.bScr.TabIndex = 6
		Me.bScr.TabStop = True
		Me.bScr.Value = 220
		Me.gScr.Cursor = System.Windows.Forms.Cursors.Default
		Me.gScr.LargeChange = 1
		Me.gScr.Location = New System.Drawing.Point(8, 32)
		Me.gScr.Maximum = 255
		Me.gScr.Name = "gScr"
		Me.gScr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.gScr.Size = New System.Drawing.Size(161, 17)
		Me.gScr.TabIndex = 5
		Me.gScr.TabStop = True
		Me.gScr.Value = 220
		Me.picCol.BackColor = System.Drawing.SystemColors.Window
		Me.picCol.Cursor = System.Windows.Forms.Cursors.Default
		Me.picCol.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picCol.Location = New System.Drawing.Point(232, 8)
		Me.picCol.Name = "picCol"
		Me.picCol.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picCol.Size = New System.Drawing.Size(57, 57)
		Me.picCol.TabIndex = 4
		Me.picCol.TabStop = False
		Me.rScr.Cursor = System.Windows.Forms.Cursors.Default
		Me.rScr.LargeChange = 1
		Me.rScr.Location = New System.Drawing.Point(8, 8)
		Me.rScr.Maximum = 255
		Me.rScr.Name = "rScr"
		Me.rScr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.rScr.Size = New System.Drawing.Size(161, 17)
		Me.rScr.TabIndex = 0
		Me.rScr.TabStop = True
		Me.rScr.Value = 120
		Me.bLabel.BackColor = System.Drawing.SystemColors.Control
		Me.bLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.bLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bLabel.Location = New System.Drawing.Point(176, 56)
		Me.bLabel.Name = "bLabel"
		Me.bLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bLabel.Size = New System.Drawing.Size(49, 17)
		Me.bLabel.TabIndex = 3
		Me.bLabel.Text = "b:"
		Me.gLabel.BackColor = System.Drawing.SystemColors.Control
		Me.gLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.gLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.gLabel.Location = New System.Drawing.Point(176, 32)
		Me.gLabel.Name = "gLabel"
		Me.gLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.gLabel.Size = New System.Drawing.Size(49, 17)
		Me.gLabel.TabIndex = 2
		Me.gLabel.Text = "g:"
		Me.rLabel.BackColor = System.Drawing.SystemColors.Control
		Me.rLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.rLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rLabel.Location = New System.Drawing.Point(176, 8)
		Me.rLabel.Name = "rLabel"
		Me.rLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.rLabel.Size = New System.Drawing.Size(49, 17)
		Me.rLabel.TabIndex = 1
		Me.rLabel.Text = "r:"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(302, 81)
		Me.Controls.Add(bScr)
		Me.Controls.Add(gScr)
		Me.Controls.Add(picCol)
		Me.Controls.Add(rScr)
		Me.Controls.Add(bLabel)
		Me.Controls.Add(gLabel)
		Me.Controls.Add(rLabel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(37, 401)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmColorWave"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "RGB(wave) Basis color of gradation"
		CType(Me.picCol, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
