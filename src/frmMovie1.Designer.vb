<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovie1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovie1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.tssLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ストロボ写真作成SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbFileOpen1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFF1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbBe1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbAf1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbREW1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPlay1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPause1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbStop1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslPosition1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tslLength1 = New System.Windows.Forms.ToolStripLabel()
        Me.tslName1 = New System.Windows.Forms.ToolStripLabel()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbSetting = New System.Windows.Forms.ToolStripButton()
        Me.tscBox5 = New System.Windows.Forms.ToolStripComboBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "monitaro1.ico")
        Me.ImageList1.Images.SetKeyName(1, "monitaro2.ico")
        Me.ImageList1.Images.SetKeyName(2, "monitaro3.ico")
        Me.ImageList1.Images.SetKeyName(3, "monitaro4.ico")
        Me.ImageList1.Images.SetKeyName(4, "resultset_first.png")
        Me.ImageList1.Images.SetKeyName(5, "resultset_previous.png")
        Me.ImageList1.Images.SetKeyName(6, "resultset_next.png")
        Me.ImageList1.Images.SetKeyName(7, "resultset_last.png")
        Me.ImageList1.Images.SetKeyName(8, "control_play_blue.png")
        Me.ImageList1.Images.SetKeyName(9, "control_pause_blue.png")
        Me.ImageList1.Images.SetKeyName(10, "control_stop_blue.png")
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(30, 103)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(313, 217)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "monitaro1.ico")
        Me.ImageList2.Images.SetKeyName(1, "monitaro2.ico")
        Me.ImageList2.Images.SetKeyName(2, "monitaro3.ico")
        Me.ImageList2.Images.SetKeyName(3, "monitaro4.ico")
        Me.ImageList2.Images.SetKeyName(4, "resultset_first.png")
        Me.ImageList2.Images.SetKeyName(5, "resultset_previous.png")
        Me.ImageList2.Images.SetKeyName(6, "resultset_next.png")
        Me.ImageList2.Images.SetKeyName(7, "resultset_last.png")
        Me.ImageList2.Images.SetKeyName(8, "control_play_blue.png")
        Me.ImageList2.Images.SetKeyName(9, "control_pause_blue.png")
        Me.ImageList2.Images.SetKeyName(10, "control_stop_blue.png")
        '
        'tssLabel2
        '
        Me.tssLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tssLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssLabel2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tssLabel2.Name = "tssLabel2"
        Me.tssLabel2.Size = New System.Drawing.Size(146, 17)
        Me.tssLabel2.Text = "UPDATE 2008/11/06"
        '
        'tssLabel1
        '
        Me.tssLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tssLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tssLabel1.Name = "tssLabel1"
        Me.tssLabel1.Size = New System.Drawing.Size(160, 17)
        Me.tssLabel1.Text = "System Version 1.0.0.0"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssLabel1, Me.tssLabel2, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 415)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(640, 22)
        Me.StatusStrip1.TabIndex = 26
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(146, 17)
        Me.ToolStripStatusLabel1.Text = "UPDATE 2008/11/18"
        '
        'Timer2
        '
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(640, 24)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くOToolStripMenuItem, Me.終了QToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(66, 20)
        Me.ToolStripMenuItem1.Text = "ファイル(&F)"
        '
        '開くOToolStripMenuItem
        '
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.開くOToolStripMenuItem.Text = "開く(&O)"
        '
        '終了QToolStripMenuItem
        '
        Me.終了QToolStripMenuItem.Name = "終了QToolStripMenuItem"
        Me.終了QToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.終了QToolStripMenuItem.Text = "終了(&Q)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ストロボ写真作成SToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(61, 20)
        Me.ToolStripMenuItem2.Text = "ツール(&T)"
        '
        'ストロボ写真作成SToolStripMenuItem
        '
        Me.ストロボ写真作成SToolStripMenuItem.Name = "ストロボ写真作成SToolStripMenuItem"
        Me.ストロボ写真作成SToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ストロボ写真作成SToolStripMenuItem.Text = "ストロボ写真作成(&S)"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報VToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'バージョン情報VToolStripMenuItem
        '
        Me.バージョン情報VToolStripMenuItem.Name = "バージョン情報VToolStripMenuItem"
        Me.バージョン情報VToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.バージョン情報VToolStripMenuItem.Text = "バージョン情報(&V)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen1, Me.ToolStripSeparator1, Me.tsbFF1, Me.tsbBe1, Me.tsbAf1, Me.tsbREW1, Me.ToolStripSeparator2, Me.tsbPlay1, Me.tsbPause1, Me.tsbStop1, Me.ToolStripSeparator3, Me.tslPosition1, Me.ToolStripLabel1, Me.tslLength1, Me.tslName1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(640, 25)
        Me.ToolStrip1.TabIndex = 28
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbFileOpen1
        '
        Me.tsbFileOpen1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFileOpen1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFileOpen1.Name = "tsbFileOpen1"
        Me.tsbFileOpen1.Size = New System.Drawing.Size(23, 22)
        Me.tsbFileOpen1.Text = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbFF1
        '
        Me.tsbFF1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFF1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFF1.Name = "tsbFF1"
        Me.tsbFF1.Size = New System.Drawing.Size(23, 22)
        Me.tsbFF1.Text = "ToolStripButton6"
        Me.tsbFF1.ToolTipText = "先頭へ移動"
        '
        'tsbBe1
        '
        Me.tsbBe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBe1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBe1.Name = "tsbBe1"
        Me.tsbBe1.Size = New System.Drawing.Size(23, 22)
        Me.tsbBe1.Text = "ToolStripButton7"
        '
        'tsbAf1
        '
        Me.tsbAf1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAf1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAf1.Name = "tsbAf1"
        Me.tsbAf1.Size = New System.Drawing.Size(23, 22)
        Me.tsbAf1.Text = "ToolStripButton8"
        '
        'tsbREW1
        '
        Me.tsbREW1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREW1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREW1.Name = "tsbREW1"
        Me.tsbREW1.Size = New System.Drawing.Size(23, 22)
        Me.tsbREW1.Text = "ToolStripButton9"
        Me.tsbREW1.ToolTipText = "最後へ移動"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbPlay1
        '
        Me.tsbPlay1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlay1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlay1.Name = "tsbPlay1"
        Me.tsbPlay1.Size = New System.Drawing.Size(23, 22)
        Me.tsbPlay1.Text = "ToolStripButton10"
        Me.tsbPlay1.ToolTipText = "再生"
        '
        'tsbPause1
        '
        Me.tsbPause1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPause1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPause1.Name = "tsbPause1"
        Me.tsbPause1.Size = New System.Drawing.Size(23, 22)
        Me.tsbPause1.Text = "ToolStripButton11"
        Me.tsbPause1.ToolTipText = "一時停止"
        '
        'tsbStop1
        '
        Me.tsbStop1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStop1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop1.Name = "tsbStop1"
        Me.tsbStop1.Size = New System.Drawing.Size(23, 22)
        Me.tsbStop1.Text = "ToolStripButton12"
        Me.tsbStop1.ToolTipText = "停止"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tslPosition1
        '
        Me.tslPosition1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tslPosition1.Name = "tslPosition1"
        Me.tslPosition1.Size = New System.Drawing.Size(83, 22)
        Me.tslPosition1.Text = "00:00:00'00"
        Me.tslPosition1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(15, 22)
        Me.ToolStripLabel1.Text = "/"
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslLength1
        '
        Me.tslLength1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength1.Name = "tslLength1"
        Me.tslLength1.Size = New System.Drawing.Size(83, 22)
        Me.tslLength1.Text = "00:00:00'00"
        Me.tslLength1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslName1
        '
        Me.tslName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslName1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslName1.Name = "tslName1"
        Me.tslName1.Size = New System.Drawing.Size(68, 22)
        Me.tslName1.Text = "FileName"
        Me.tslName1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar1.Location = New System.Drawing.Point(227, 39)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(393, 10)
        Me.HScrollBar1.TabIndex = 29
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSetting, Me.tscBox5})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(640, 25)
        Me.ToolStrip2.TabIndex = 30
        Me.ToolStrip2.Text = "ToolStrip5"
        '
        'tsbSetting
        '
        Me.tsbSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSetting.Image = CType(resources.GetObject("tsbSetting.Image"), System.Drawing.Image)
        Me.tsbSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetting.Name = "tsbSetting"
        Me.tsbSetting.Size = New System.Drawing.Size(23, 22)
        Me.tsbSetting.Text = "ToolStripButton38"
        '
        'tscBox5
        '
        Me.tscBox5.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tscBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscBox5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tscBox5.Name = "tscBox5"
        Me.tscBox5.Size = New System.Drawing.Size(100, 25)
        Me.tscBox5.Text = "320×480"
        '
        'frmMovie1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 437)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "frmMovie1"
        Me.Text = "frmMovie1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents tssLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ストロボ写真作成SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbFileOpen1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFF1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBe1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAf1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbREW1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPlay1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPause1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStop1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslPosition1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslLength1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslName1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents tscBox5 As System.Windows.Forms.ToolStripComboBox

End Class
