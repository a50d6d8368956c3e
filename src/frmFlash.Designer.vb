<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlash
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFlash))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tscBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbCapture = New System.Windows.Forms.ToolStripButton()
        Me.tsbCaptureClear = New System.Windows.Forms.ToolStripButton()
        Me.tsbCaptureSave = New System.Windows.Forms.ToolStripButton()
        Me.tscBox6 = New System.Windows.Forms.ToolStripComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 88)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(152, 132)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen1, Me.ToolStripSeparator1, Me.tsbFF1, Me.tsbBe1, Me.tsbAf1, Me.tsbREW1, Me.ToolStripSeparator2, Me.tsbPlay1, Me.tsbPause1, Me.tsbStop1, Me.ToolStripSeparator3, Me.tslPosition1, Me.ToolStripLabel1, Me.tslLength1, Me.tslName1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(555, 25)
        Me.ToolStrip2.TabIndex = 5
        Me.ToolStrip2.Text = "ToolStrip2"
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
        Me.tslPosition1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tslPosition1.Name = "tslPosition1"
        Me.tslPosition1.Size = New System.Drawing.Size(84, 22)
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
        Me.tslLength1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength1.Name = "tslLength1"
        Me.tslLength1.Size = New System.Drawing.Size(84, 22)
        Me.tslLength1.Text = "00:00:00'00"
        Me.tslLength1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslName1
        '
        Me.tslName1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslName1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslName1.Name = "tslName1"
        Me.tslName1.Size = New System.Drawing.Size(63, 22)
        Me.tslName1.Text = "FileName"
        Me.tslName1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar1.Location = New System.Drawing.Point(214, 40)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(323, 10)
        Me.HScrollBar1.TabIndex = 15
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(555, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscBox5, Me.ToolStripButton1, Me.tsbCapture, Me.tsbCaptureClear, Me.tsbCaptureSave, Me.tscBox6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(555, 25)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tscBox5
        '
        Me.tscBox5.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tscBox5.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscBox5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tscBox5.Name = "tscBox5"
        Me.tscBox5.Size = New System.Drawing.Size(100, 25)
        Me.tscBox5.Text = "320×480"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'tsbCapture
        '
        Me.tsbCapture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCapture.Image = CType(resources.GetObject("tsbCapture.Image"), System.Drawing.Image)
        Me.tsbCapture.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCapture.Name = "tsbCapture"
        Me.tsbCapture.Size = New System.Drawing.Size(23, 22)
        Me.tsbCapture.Text = "ToolStripButton2"
        Me.tsbCapture.ToolTipText = "キャプチャ"
        '
        'tsbCaptureClear
        '
        Me.tsbCaptureClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCaptureClear.Image = CType(resources.GetObject("tsbCaptureClear.Image"), System.Drawing.Image)
        Me.tsbCaptureClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCaptureClear.Name = "tsbCaptureClear"
        Me.tsbCaptureClear.Size = New System.Drawing.Size(23, 22)
        Me.tsbCaptureClear.Text = "ToolStripButton2"
        Me.tsbCaptureClear.ToolTipText = "ストロボ画像クリア"
        '
        'tsbCaptureSave
        '
        Me.tsbCaptureSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCaptureSave.Image = CType(resources.GetObject("tsbCaptureSave.Image"), System.Drawing.Image)
        Me.tsbCaptureSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCaptureSave.Name = "tsbCaptureSave"
        Me.tsbCaptureSave.Size = New System.Drawing.Size(23, 22)
        Me.tsbCaptureSave.Text = "ToolStripButton2"
        Me.tsbCaptureSave.ToolTipText = "ストロボ写真保存"
        '
        'tscBox6
        '
        Me.tscBox6.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tscBox6.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscBox6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tscBox6.Name = "tscBox6"
        Me.tscBox6.Size = New System.Drawing.Size(75, 25)
        Me.tscBox6.Text = "50%"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(170, 88)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(152, 132)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssLabel1, Me.tssLabel2, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 325)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(555, 23)
        Me.StatusStrip1.TabIndex = 19
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssLabel1
        '
        Me.tssLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tssLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssLabel1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tssLabel1.Name = "tssLabel1"
        Me.tssLabel1.Size = New System.Drawing.Size(165, 18)
        Me.tssLabel1.Text = "System Version 1.0.0.0"
        '
        'tssLabel2
        '
        Me.tssLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tssLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssLabel2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssLabel2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tssLabel2.Name = "tssLabel2"
        Me.tssLabel2.Size = New System.Drawing.Size(130, 18)
        Me.tssLabel2.Text = "UPDATE 2008/11/06"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(130, 18)
        Me.ToolStripStatusLabel1.Text = "UPDATE 2008/11/18"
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
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "monitaro1.ico")
        Me.ImageList1.Images.SetKeyName(1, "monitaro2.ico")
        Me.ImageList1.Images.SetKeyName(2, "monitaro3.ico")
        Me.ImageList1.Images.SetKeyName(3, "monitaro4.ico")
        Me.ImageList1.Images.SetKeyName(4, "openfolder")
        Me.ImageList1.Images.SetKeyName(5, "previous")
        Me.ImageList1.Images.SetKeyName(6, "xnext")
        Me.ImageList1.Images.SetKeyName(7, "play")
        Me.ImageList1.Images.SetKeyName(8, "pause")
        Me.ImageList1.Images.SetKeyName(9, "stop")
        Me.ImageList1.Images.SetKeyName(10, "xrewind10s")
        Me.ImageList1.Images.SetKeyName(11, "forward10s")
        Me.ImageList1.Images.SetKeyName(12, "camera.png")
        Me.ImageList1.Images.SetKeyName(13, "bin.png")
        Me.ImageList1.Images.SetKeyName(14, "disk.png")
        '
        'frmFlash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 348)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmFlash"
        Me.Text = "frmFlash"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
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
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tscBox5 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents tsbCapture As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCaptureClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCaptureSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tscBox6 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
