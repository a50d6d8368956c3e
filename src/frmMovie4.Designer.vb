Partial Class frmMovie4
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovie4))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左上ウィンドウで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右上ウィンドウで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左下ウィンドウで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右下ウィンドウで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全てのウィンドウでToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ストロボ写真作成SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmVersion = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.tsbRepetition1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslPosition1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tslLength1 = New System.Windows.Forms.ToolStripLabel()
        Me.tslName1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbFileOpen2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFF2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbBe2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbAf2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbREW2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPlay2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPause2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbStop2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbRepetition2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslPosition2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.tslLength2 = New System.Windows.Forms.ToolStripLabel()
        Me.tslName2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.tsbFileOpen3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFF3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbBe3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbAf3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbREW3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPlay3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPause3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbStop3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbRepetition3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslPosition3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.tslLength3 = New System.Windows.Forms.ToolStripLabel()
        Me.tslName3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.tsbFileOpen4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFF4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbBe4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbAf4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbREW4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPlay4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbPause4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbStop4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbRepetition4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslPosition4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.tslLength4 = New System.Windows.Forms.ToolStripLabel()
        Me.tslName4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.tsbFileOpenAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFFAll = New System.Windows.Forms.ToolStripButton()
        Me.tsbBeAll = New System.Windows.Forms.ToolStripButton()
        Me.tsbAfAll = New System.Windows.Forms.ToolStripButton()
        Me.tsbREWAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPlayAll = New System.Windows.Forms.ToolStripButton()
        Me.tsbPauseAll = New System.Windows.Forms.ToolStripButton()
        Me.tsbStopAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSetting = New System.Windows.Forms.ToolStripButton()
        Me.tscBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar2 = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar3 = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar4 = New System.Windows.Forms.HScrollBar()
        Me.PictureBox0 = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.hsbVolume = New System.Windows.Forms.HScrollBar()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ヘルプHToolStripMenuItem, Me.tsmVersion})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(679, 26)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くOToolStripMenuItem, Me.終了QToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(85, 22)
        Me.ToolStripMenuItem1.Text = "ファイル(&F)"
        '
        '開くOToolStripMenuItem
        '
        Me.開くOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左上ウィンドウで開くToolStripMenuItem, Me.右上ウィンドウで開くToolStripMenuItem, Me.左下ウィンドウで開くToolStripMenuItem, Me.右下ウィンドウで開くToolStripMenuItem, Me.全てのウィンドウでToolStripMenuItem})
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.開くOToolStripMenuItem.Text = "開く(&O)"
        '
        '左上ウィンドウで開くToolStripMenuItem
        '
        Me.左上ウィンドウで開くToolStripMenuItem.Name = "左上ウィンドウで開くToolStripMenuItem"
        Me.左上ウィンドウで開くToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.左上ウィンドウで開くToolStripMenuItem.Text = "左上ウィンドウで開く"
        '
        '右上ウィンドウで開くToolStripMenuItem
        '
        Me.右上ウィンドウで開くToolStripMenuItem.Name = "右上ウィンドウで開くToolStripMenuItem"
        Me.右上ウィンドウで開くToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.右上ウィンドウで開くToolStripMenuItem.Text = "右上ウィンドウで開く"
        '
        '左下ウィンドウで開くToolStripMenuItem
        '
        Me.左下ウィンドウで開くToolStripMenuItem.Name = "左下ウィンドウで開くToolStripMenuItem"
        Me.左下ウィンドウで開くToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.左下ウィンドウで開くToolStripMenuItem.Text = "左下ウィンドウで開く"
        '
        '右下ウィンドウで開くToolStripMenuItem
        '
        Me.右下ウィンドウで開くToolStripMenuItem.Name = "右下ウィンドウで開くToolStripMenuItem"
        Me.右下ウィンドウで開くToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.右下ウィンドウで開くToolStripMenuItem.Text = "右下ウィンドウで開く"
        '
        '全てのウィンドウでToolStripMenuItem
        '
        Me.全てのウィンドウでToolStripMenuItem.Name = "全てのウィンドウでToolStripMenuItem"
        Me.全てのウィンドウでToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.全てのウィンドウでToolStripMenuItem.Text = "全てのウィンドウで開く"
        '
        '終了QToolStripMenuItem
        '
        Me.終了QToolStripMenuItem.Name = "終了QToolStripMenuItem"
        Me.終了QToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.終了QToolStripMenuItem.Text = "終了(&Q)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ストロボ写真作成SToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripMenuItem2.Text = "ツール(&T)"
        '
        'ストロボ写真作成SToolStripMenuItem
        '
        Me.ストロボ写真作成SToolStripMenuItem.Name = "ストロボ写真作成SToolStripMenuItem"
        Me.ストロボ写真作成SToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ストロボ写真作成SToolStripMenuItem.Text = "ストロボ写真作成(&S)"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報VToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'バージョン情報VToolStripMenuItem
        '
        Me.バージョン情報VToolStripMenuItem.Name = "バージョン情報VToolStripMenuItem"
        Me.バージョン情報VToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.バージョン情報VToolStripMenuItem.Text = "バージョン情報(&V)"
        '
        'tsmVersion
        '
        Me.tsmVersion.ForeColor = System.Drawing.Color.Red
        Me.tsmVersion.Name = "tsmVersion"
        Me.tsmVersion.Size = New System.Drawing.Size(236, 22)
        Me.tsmVersion.Text = "最新バージョンがリリースされています"
        Me.tsmVersion.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen1, Me.ToolStripSeparator1, Me.tsbFF1, Me.tsbBe1, Me.tsbAf1, Me.tsbREW1, Me.ToolStripSeparator2, Me.tsbPlay1, Me.tsbPause1, Me.tsbStop1, Me.tsbRepetition1, Me.ToolStripSeparator3, Me.tslPosition1, Me.ToolStripLabel1, Me.tslLength1, Me.tslName1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(679, 31)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbFileOpen1
        '
        Me.tsbFileOpen1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFileOpen1.Image = CType(resources.GetObject("tsbFileOpen1.Image"), System.Drawing.Image)
        Me.tsbFileOpen1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFileOpen1.Name = "tsbFileOpen1"
        Me.tsbFileOpen1.Size = New System.Drawing.Size(28, 28)
        Me.tsbFileOpen1.Text = "ToolStripButton1"
        Me.tsbFileOpen1.ToolTipText = "画面左上のファイルを開く"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFF1
        '
        Me.tsbFF1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFF1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFF1.Name = "tsbFF1"
        Me.tsbFF1.Size = New System.Drawing.Size(23, 28)
        Me.tsbFF1.Text = "ToolStripButton6"
        Me.tsbFF1.ToolTipText = "先頭へ移動"
        '
        'tsbBe1
        '
        Me.tsbBe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBe1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBe1.Name = "tsbBe1"
        Me.tsbBe1.Size = New System.Drawing.Size(23, 28)
        Me.tsbBe1.Text = "ToolStripButton7"
        Me.tsbBe1.ToolTipText = "コマ戻り"
        '
        'tsbAf1
        '
        Me.tsbAf1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAf1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAf1.Name = "tsbAf1"
        Me.tsbAf1.Size = New System.Drawing.Size(23, 28)
        Me.tsbAf1.Text = "ToolStripButton8"
        Me.tsbAf1.ToolTipText = "コマ送り"
        '
        'tsbREW1
        '
        Me.tsbREW1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREW1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREW1.Name = "tsbREW1"
        Me.tsbREW1.Size = New System.Drawing.Size(23, 28)
        Me.tsbREW1.Text = "ToolStripButton9"
        Me.tsbREW1.ToolTipText = "最後へ移動"
        Me.tsbREW1.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tsbPlay1
        '
        Me.tsbPlay1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlay1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlay1.Name = "tsbPlay1"
        Me.tsbPlay1.Size = New System.Drawing.Size(23, 28)
        Me.tsbPlay1.Text = "ToolStripButton10"
        Me.tsbPlay1.ToolTipText = "再生"
        '
        'tsbPause1
        '
        Me.tsbPause1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPause1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPause1.Name = "tsbPause1"
        Me.tsbPause1.Size = New System.Drawing.Size(23, 28)
        Me.tsbPause1.Text = "ToolStripButton11"
        Me.tsbPause1.ToolTipText = "一時停止"
        '
        'tsbStop1
        '
        Me.tsbStop1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStop1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop1.Name = "tsbStop1"
        Me.tsbStop1.Size = New System.Drawing.Size(23, 28)
        Me.tsbStop1.Text = "ToolStripButton12"
        Me.tsbStop1.ToolTipText = "停止"
        '
        'tsbRepetition1
        '
        Me.tsbRepetition1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRepetition1.Image = CType(resources.GetObject("tsbRepetition1.Image"), System.Drawing.Image)
        Me.tsbRepetition1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRepetition1.Name = "tsbRepetition1"
        Me.tsbRepetition1.Size = New System.Drawing.Size(28, 28)
        Me.tsbRepetition1.Text = "ToolStripButton1"
        Me.tsbRepetition1.ToolTipText = "左上のファイルをリピート再生　ON/OFF"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tslPosition1
        '
        Me.tslPosition1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tslPosition1.Name = "tslPosition1"
        Me.tslPosition1.Size = New System.Drawing.Size(83, 28)
        Me.tslPosition1.Text = "00:00:00'00"
        Me.tslPosition1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(15, 28)
        Me.ToolStripLabel1.Text = "/"
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslLength1
        '
        Me.tslLength1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength1.Name = "tslLength1"
        Me.tslLength1.Size = New System.Drawing.Size(83, 28)
        Me.tslLength1.Text = "00:00:00'00"
        Me.tslLength1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslName1
        '
        Me.tslName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslName1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslName1.Name = "tslName1"
        Me.tslName1.Size = New System.Drawing.Size(68, 28)
        Me.tslName1.Text = "FileName"
        Me.tslName1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen2, Me.ToolStripSeparator4, Me.tsbFF2, Me.tsbBe2, Me.tsbAf2, Me.tsbREW2, Me.ToolStripSeparator5, Me.tsbPlay2, Me.tsbPause2, Me.tsbStop2, Me.tsbRepetition2, Me.ToolStripSeparator6, Me.tslPosition2, Me.ToolStripLabel2, Me.tslLength2, Me.tslName2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 57)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(679, 31)
        Me.ToolStrip2.TabIndex = 5
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbFileOpen2
        '
        Me.tsbFileOpen2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFileOpen2.Image = CType(resources.GetObject("tsbFileOpen2.Image"), System.Drawing.Image)
        Me.tsbFileOpen2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFileOpen2.Name = "tsbFileOpen2"
        Me.tsbFileOpen2.Size = New System.Drawing.Size(28, 28)
        Me.tsbFileOpen2.Text = "ToolStripButton2"
        Me.tsbFileOpen2.ToolTipText = "画面右上のファイルを開く"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFF2
        '
        Me.tsbFF2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFF2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFF2.Name = "tsbFF2"
        Me.tsbFF2.Size = New System.Drawing.Size(23, 28)
        Me.tsbFF2.Text = "ToolStripButton1"
        Me.tsbFF2.ToolTipText = "先頭へ移動"
        '
        'tsbBe2
        '
        Me.tsbBe2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBe2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBe2.Name = "tsbBe2"
        Me.tsbBe2.Size = New System.Drawing.Size(23, 28)
        Me.tsbBe2.Text = "ToolStripButton2"
        Me.tsbBe2.ToolTipText = "コマ戻り"
        '
        'tsbAf2
        '
        Me.tsbAf2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAf2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAf2.Name = "tsbAf2"
        Me.tsbAf2.Size = New System.Drawing.Size(23, 28)
        Me.tsbAf2.Text = "ToolStripButton1"
        Me.tsbAf2.ToolTipText = "コマ送り"
        '
        'tsbREW2
        '
        Me.tsbREW2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREW2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREW2.Name = "tsbREW2"
        Me.tsbREW2.Size = New System.Drawing.Size(23, 28)
        Me.tsbREW2.Text = "ToolStripButton3"
        Me.tsbREW2.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'tsbPlay2
        '
        Me.tsbPlay2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlay2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlay2.Name = "tsbPlay2"
        Me.tsbPlay2.Size = New System.Drawing.Size(23, 28)
        Me.tsbPlay2.Text = "ToolStripButton4"
        Me.tsbPlay2.ToolTipText = "再生"
        '
        'tsbPause2
        '
        Me.tsbPause2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPause2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPause2.Name = "tsbPause2"
        Me.tsbPause2.Size = New System.Drawing.Size(23, 28)
        Me.tsbPause2.Text = "ToolStripButton5"
        Me.tsbPause2.ToolTipText = "一時停止"
        '
        'tsbStop2
        '
        Me.tsbStop2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStop2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop2.Name = "tsbStop2"
        Me.tsbStop2.Size = New System.Drawing.Size(23, 28)
        Me.tsbStop2.Text = "ToolStripButton6"
        Me.tsbStop2.ToolTipText = "停止"
        '
        'tsbRepetition2
        '
        Me.tsbRepetition2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRepetition2.Image = CType(resources.GetObject("tsbRepetition2.Image"), System.Drawing.Image)
        Me.tsbRepetition2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRepetition2.Name = "tsbRepetition2"
        Me.tsbRepetition2.Size = New System.Drawing.Size(28, 28)
        Me.tsbRepetition2.Text = "ToolStripButton2"
        Me.tsbRepetition2.ToolTipText = "右上のファイルをリピート再生　ON/OFF"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'tslPosition2
        '
        Me.tslPosition2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition2.Name = "tslPosition2"
        Me.tslPosition2.Size = New System.Drawing.Size(83, 28)
        Me.tslPosition2.Text = "00:00:00'00"
        Me.tslPosition2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(15, 28)
        Me.ToolStripLabel2.Text = "/"
        Me.ToolStripLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslLength2
        '
        Me.tslLength2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength2.Name = "tslLength2"
        Me.tslLength2.Size = New System.Drawing.Size(83, 28)
        Me.tslLength2.Text = "00:00:00'00"
        Me.tslLength2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslName2
        '
        Me.tslName2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslName2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslName2.Name = "tslName2"
        Me.tslName2.Size = New System.Drawing.Size(68, 28)
        Me.tslName2.Text = "FileName"
        Me.tslName2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen3, Me.ToolStripSeparator7, Me.tsbFF3, Me.tsbBe3, Me.tsbAf3, Me.tsbREW3, Me.ToolStripSeparator8, Me.tsbPlay3, Me.tsbPause3, Me.tsbStop3, Me.tsbRepetition3, Me.ToolStripSeparator9, Me.tslPosition3, Me.ToolStripLabel3, Me.tslLength3, Me.tslName3})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 88)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(679, 31)
        Me.ToolStrip3.TabIndex = 6
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tsbFileOpen3
        '
        Me.tsbFileOpen3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFileOpen3.Image = CType(resources.GetObject("tsbFileOpen3.Image"), System.Drawing.Image)
        Me.tsbFileOpen3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFileOpen3.Name = "tsbFileOpen3"
        Me.tsbFileOpen3.Size = New System.Drawing.Size(28, 28)
        Me.tsbFileOpen3.Text = "ToolStripButton3"
        Me.tsbFileOpen3.ToolTipText = "画面左下のファイルを開く"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFF3
        '
        Me.tsbFF3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFF3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFF3.Name = "tsbFF3"
        Me.tsbFF3.Size = New System.Drawing.Size(23, 28)
        Me.tsbFF3.Text = "ToolStripButton15"
        Me.tsbFF3.ToolTipText = "先頭へ移動"
        '
        'tsbBe3
        '
        Me.tsbBe3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBe3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBe3.Name = "tsbBe3"
        Me.tsbBe3.Size = New System.Drawing.Size(23, 28)
        Me.tsbBe3.Text = "ToolStripButton16"
        Me.tsbBe3.ToolTipText = "コマ戻り"
        '
        'tsbAf3
        '
        Me.tsbAf3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAf3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAf3.Name = "tsbAf3"
        Me.tsbAf3.Size = New System.Drawing.Size(23, 28)
        Me.tsbAf3.Text = "ToolStripButton17"
        Me.tsbAf3.ToolTipText = "コマ送り"
        '
        'tsbREW3
        '
        Me.tsbREW3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREW3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREW3.Name = "tsbREW3"
        Me.tsbREW3.Size = New System.Drawing.Size(23, 28)
        Me.tsbREW3.Text = "ToolStripButton18"
        Me.tsbREW3.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 31)
        '
        'tsbPlay3
        '
        Me.tsbPlay3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlay3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlay3.Name = "tsbPlay3"
        Me.tsbPlay3.Size = New System.Drawing.Size(23, 28)
        Me.tsbPlay3.Text = "ToolStripButton19"
        Me.tsbPlay3.ToolTipText = "再生"
        '
        'tsbPause3
        '
        Me.tsbPause3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPause3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPause3.Name = "tsbPause3"
        Me.tsbPause3.Size = New System.Drawing.Size(23, 28)
        Me.tsbPause3.Text = "ToolStripButton20"
        Me.tsbPause3.ToolTipText = "一時停止"
        '
        'tsbStop3
        '
        Me.tsbStop3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStop3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop3.Name = "tsbStop3"
        Me.tsbStop3.Size = New System.Drawing.Size(23, 28)
        Me.tsbStop3.Text = "ToolStripButton21"
        Me.tsbStop3.ToolTipText = "停止"
        '
        'tsbRepetition3
        '
        Me.tsbRepetition3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRepetition3.Image = CType(resources.GetObject("tsbRepetition3.Image"), System.Drawing.Image)
        Me.tsbRepetition3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRepetition3.Name = "tsbRepetition3"
        Me.tsbRepetition3.Size = New System.Drawing.Size(28, 28)
        Me.tsbRepetition3.Text = "ToolStripButton3"
        Me.tsbRepetition3.ToolTipText = "左下のファイルをリピート再生　ON/OFF"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 31)
        '
        'tslPosition3
        '
        Me.tslPosition3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition3.Name = "tslPosition3"
        Me.tslPosition3.Size = New System.Drawing.Size(83, 28)
        Me.tslPosition3.Text = "00:00:00'00"
        Me.tslPosition3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(15, 28)
        Me.ToolStripLabel3.Text = "/"
        Me.ToolStripLabel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslLength3
        '
        Me.tslLength3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength3.Name = "tslLength3"
        Me.tslLength3.Size = New System.Drawing.Size(83, 28)
        Me.tslLength3.Text = "00:00:00'00"
        Me.tslLength3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslName3
        '
        Me.tslName3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslName3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslName3.Name = "tslName3"
        Me.tslName3.Size = New System.Drawing.Size(68, 28)
        Me.tslName3.Text = "FileName"
        Me.tslName3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStrip4
        '
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen4, Me.ToolStripSeparator10, Me.tsbFF4, Me.tsbBe4, Me.tsbAf4, Me.tsbREW4, Me.ToolStripSeparator11, Me.tsbPlay4, Me.tsbPause4, Me.tsbStop4, Me.tsbRepetition4, Me.ToolStripSeparator12, Me.tslPosition4, Me.ToolStripLabel4, Me.tslLength4, Me.tslName4})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 119)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip4.Size = New System.Drawing.Size(679, 31)
        Me.ToolStrip4.TabIndex = 7
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'tsbFileOpen4
        '
        Me.tsbFileOpen4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFileOpen4.Image = CType(resources.GetObject("tsbFileOpen4.Image"), System.Drawing.Image)
        Me.tsbFileOpen4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFileOpen4.Name = "tsbFileOpen4"
        Me.tsbFileOpen4.Size = New System.Drawing.Size(28, 28)
        Me.tsbFileOpen4.Text = "ToolStripButton4"
        Me.tsbFileOpen4.ToolTipText = "画面右下のファイルを開く"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFF4
        '
        Me.tsbFF4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFF4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFF4.Name = "tsbFF4"
        Me.tsbFF4.Size = New System.Drawing.Size(23, 28)
        Me.tsbFF4.Text = "ToolStripButton23"
        Me.tsbFF4.ToolTipText = "先頭へ移動"
        '
        'tsbBe4
        '
        Me.tsbBe4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBe4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBe4.Name = "tsbBe4"
        Me.tsbBe4.Size = New System.Drawing.Size(23, 28)
        Me.tsbBe4.Text = "ToolStripButton24"
        Me.tsbBe4.ToolTipText = "コマ戻り"
        '
        'tsbAf4
        '
        Me.tsbAf4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAf4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAf4.Name = "tsbAf4"
        Me.tsbAf4.Size = New System.Drawing.Size(23, 28)
        Me.tsbAf4.Text = "ToolStripButton25"
        Me.tsbAf4.ToolTipText = "コマ送り"
        '
        'tsbREW4
        '
        Me.tsbREW4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREW4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREW4.Name = "tsbREW4"
        Me.tsbREW4.Size = New System.Drawing.Size(23, 28)
        Me.tsbREW4.Text = "ToolStripButton26"
        Me.tsbREW4.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 31)
        '
        'tsbPlay4
        '
        Me.tsbPlay4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlay4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlay4.Name = "tsbPlay4"
        Me.tsbPlay4.Size = New System.Drawing.Size(23, 28)
        Me.tsbPlay4.Text = "ToolStripButton27"
        Me.tsbPlay4.ToolTipText = "再生"
        '
        'tsbPause4
        '
        Me.tsbPause4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPause4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPause4.Name = "tsbPause4"
        Me.tsbPause4.Size = New System.Drawing.Size(23, 28)
        Me.tsbPause4.Text = "ToolStripButton28"
        Me.tsbPause4.ToolTipText = "一時停止"
        '
        'tsbStop4
        '
        Me.tsbStop4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStop4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop4.Name = "tsbStop4"
        Me.tsbStop4.Size = New System.Drawing.Size(23, 28)
        Me.tsbStop4.Text = "ToolStripButton29"
        Me.tsbStop4.ToolTipText = "停止"
        '
        'tsbRepetition4
        '
        Me.tsbRepetition4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRepetition4.Image = CType(resources.GetObject("tsbRepetition4.Image"), System.Drawing.Image)
        Me.tsbRepetition4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRepetition4.Name = "tsbRepetition4"
        Me.tsbRepetition4.Size = New System.Drawing.Size(28, 28)
        Me.tsbRepetition4.Text = "ToolStripButton4"
        Me.tsbRepetition4.ToolTipText = "右下のファイルをリピート再生　ON/OFF"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 31)
        '
        'tslPosition4
        '
        Me.tslPosition4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition4.Name = "tslPosition4"
        Me.tslPosition4.Size = New System.Drawing.Size(83, 28)
        Me.tslPosition4.Text = "00:00:00'00"
        Me.tslPosition4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(15, 28)
        Me.ToolStripLabel4.Text = "/"
        Me.ToolStripLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslLength4
        '
        Me.tslLength4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength4.Name = "tslLength4"
        Me.tslLength4.Size = New System.Drawing.Size(83, 28)
        Me.tslLength4.Text = "00:00:00'00"
        Me.tslLength4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tslName4
        '
        Me.tslName4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslName4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslName4.Name = "tslName4"
        Me.tslName4.Size = New System.Drawing.Size(68, 28)
        Me.tslName4.Text = "FileName"
        Me.tslName4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStrip5
        '
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpenAll, Me.ToolStripSeparator13, Me.tsbFFAll, Me.tsbBeAll, Me.tsbAfAll, Me.tsbREWAll, Me.ToolStripSeparator14, Me.tsbPlayAll, Me.tsbPauseAll, Me.tsbStopAll, Me.ToolStripSeparator15, Me.tsbSetting, Me.tscBox5})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 150)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip5.Size = New System.Drawing.Size(679, 31)
        Me.ToolStrip5.TabIndex = 8
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'tsbFileOpenAll
        '
        Me.tsbFileOpenAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFileOpenAll.Image = CType(resources.GetObject("tsbFileOpenAll.Image"), System.Drawing.Image)
        Me.tsbFileOpenAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFileOpenAll.Name = "tsbFileOpenAll"
        Me.tsbFileOpenAll.Size = New System.Drawing.Size(28, 28)
        Me.tsbFileOpenAll.Text = "ToolStripButton5"
        Me.tsbFileOpenAll.ToolTipText = "全ての画面のファイルを開く"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 31)
        '
        'tsbFFAll
        '
        Me.tsbFFAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFFAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFFAll.Name = "tsbFFAll"
        Me.tsbFFAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbFFAll.Text = "ToolStripButton31"
        Me.tsbFFAll.ToolTipText = "全て先頭へ移動"
        '
        'tsbBeAll
        '
        Me.tsbBeAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBeAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBeAll.Name = "tsbBeAll"
        Me.tsbBeAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbBeAll.Text = "ToolStripButton32"
        Me.tsbBeAll.ToolTipText = "全てコマ戻り"
        '
        'tsbAfAll
        '
        Me.tsbAfAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAfAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAfAll.Name = "tsbAfAll"
        Me.tsbAfAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbAfAll.Text = "ToolStripButton33"
        Me.tsbAfAll.ToolTipText = "全てコマ送り"
        '
        'tsbREWAll
        '
        Me.tsbREWAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREWAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREWAll.Name = "tsbREWAll"
        Me.tsbREWAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbREWAll.Text = "ToolStripButton34"
        Me.tsbREWAll.ToolTipText = "全て最後に移動"
        Me.tsbREWAll.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 31)
        '
        'tsbPlayAll
        '
        Me.tsbPlayAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlayAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlayAll.Name = "tsbPlayAll"
        Me.tsbPlayAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbPlayAll.Text = "ToolStripButton35"
        Me.tsbPlayAll.ToolTipText = "全て再生"
        '
        'tsbPauseAll
        '
        Me.tsbPauseAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPauseAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPauseAll.Name = "tsbPauseAll"
        Me.tsbPauseAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbPauseAll.Text = "ToolStripButton36"
        Me.tsbPauseAll.ToolTipText = "全て一時停止"
        '
        'tsbStopAll
        '
        Me.tsbStopAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStopAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStopAll.Name = "tsbStopAll"
        Me.tsbStopAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbStopAll.Text = "ToolStripButton37"
        Me.tsbStopAll.ToolTipText = "全て停止"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 31)
        '
        'tsbSetting
        '
        Me.tsbSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSetting.Image = CType(resources.GetObject("tsbSetting.Image"), System.Drawing.Image)
        Me.tsbSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSetting.Name = "tsbSetting"
        Me.tsbSetting.Size = New System.Drawing.Size(28, 28)
        Me.tsbSetting.Text = "ToolStripButton38"
        '
        'tscBox5
        '
        Me.tscBox5.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tscBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscBox5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tscBox5.Name = "tscBox5"
        Me.tscBox5.Size = New System.Drawing.Size(100, 31)
        Me.tscBox5.Text = "320×480"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssLabel1, Me.ToolStripStatusLabel1, Me.tssLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 375)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(679, 22)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssLabel1
        '
        Me.tssLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tssLabel1.Name = "tssLabel1"
        Me.tssLabel1.Size = New System.Drawing.Size(160, 17)
        Me.tssLabel1.Text = "System Version 1.0.0.2"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(130, 17)
        Me.ToolStripStatusLabel1.Text = "UPDATE 2012/1/1"
        '
        'tssLabel2
        '
        Me.tssLabel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssLabel2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tssLabel2.Name = "tssLabel2"
        Me.tssLabel2.Size = New System.Drawing.Size(146, 17)
        Me.tssLabel2.Text = "UPDATE 2009/12/24"
        Me.tssLabel2.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(38, 211)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 22)
        Me.PictureBox4.TabIndex = 12
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(38, 180)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 180)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 19)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(-2, 211)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(34, 22)
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar1.Location = New System.Drawing.Point(250, 44)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(425, 11)
        Me.HScrollBar1.TabIndex = 14
        '
        'HScrollBar2
        '
        Me.HScrollBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar2.Location = New System.Drawing.Point(250, 74)
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(425, 12)
        Me.HScrollBar2.TabIndex = 15
        '
        'HScrollBar3
        '
        Me.HScrollBar3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar3.Location = New System.Drawing.Point(250, 106)
        Me.HScrollBar3.Name = "HScrollBar3"
        Me.HScrollBar3.Size = New System.Drawing.Size(425, 11)
        Me.HScrollBar3.TabIndex = 16
        '
        'HScrollBar4
        '
        Me.HScrollBar4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar4.Location = New System.Drawing.Point(250, 135)
        Me.HScrollBar4.Name = "HScrollBar4"
        Me.HScrollBar4.Size = New System.Drawing.Size(425, 12)
        Me.HScrollBar4.TabIndex = 17
        '
        'PictureBox0
        '
        Me.PictureBox0.Location = New System.Drawing.Point(455, 152)
        Me.PictureBox0.Name = "PictureBox0"
        Me.PictureBox0.Size = New System.Drawing.Size(32, 19)
        Me.PictureBox0.TabIndex = 18
        Me.PictureBox0.TabStop = False
        Me.PictureBox0.Visible = False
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
        Me.ImageList1.Images.SetKeyName(12, "tool")
        Me.ImageList1.Images.SetKeyName(13, "Repeat")
        Me.ImageList1.Images.SetKeyName(14, "Repeat_01")
        '
        'TextBox1
        '
        Me.TextBox1.AllowDrop = True
        Me.TextBox1.Location = New System.Drawing.Point(349, 152)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 19)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.Visible = False
        '
        'hsbVolume
        '
        Me.hsbVolume.Location = New System.Drawing.Point(387, 156)
        Me.hsbVolume.Name = "hsbVolume"
        Me.hsbVolume.Size = New System.Drawing.Size(83, 15)
        Me.hsbVolume.TabIndex = 23
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(455, 7)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 19)
        Me.TextBox2.TabIndex = 24
        Me.TextBox2.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(312, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(158, 23)
        Me.WebBrowser1.TabIndex = 25
        Me.WebBrowser1.Visible = False
        '
        'frmMovie4
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 397)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.hsbVolume)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox0)
        Me.Controls.Add(Me.HScrollBar4)
        Me.Controls.Add(Me.HScrollBar3)
        Me.Controls.Add(Me.HScrollBar2)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip5)
        Me.Controls.Add(Me.ToolStrip4)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMovie4"
        Me.Text = "FenlaTro 4画面"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
