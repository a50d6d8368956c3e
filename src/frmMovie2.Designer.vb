<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovie2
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovie2))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.左ウィンドウで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.右ウィンドウで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.左右のウィンドウで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.終了QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ストロボ写真作成SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.バージョン情報VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbFileOpen1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbFF1 = New System.Windows.Forms.ToolStripButton
        Me.tsbBe1 = New System.Windows.Forms.ToolStripButton
        Me.tsbAf1 = New System.Windows.Forms.ToolStripButton
        Me.tsbREW1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbPlay1 = New System.Windows.Forms.ToolStripButton
        Me.tsbPause1 = New System.Windows.Forms.ToolStripButton
        Me.tsbStop1 = New System.Windows.Forms.ToolStripButton
        Me.tsbRepetition1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tslPosition1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tslLength1 = New System.Windows.Forms.ToolStripLabel
        Me.tslName1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tsbFileOpen2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbFF2 = New System.Windows.Forms.ToolStripButton
        Me.tsbBe2 = New System.Windows.Forms.ToolStripButton
        Me.tsbAf2 = New System.Windows.Forms.ToolStripButton
        Me.tsbREW2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbPlay2 = New System.Windows.Forms.ToolStripButton
        Me.tsbPause2 = New System.Windows.Forms.ToolStripButton
        Me.tsbStop2 = New System.Windows.Forms.ToolStripButton
        Me.tsbRepetition2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tslPosition2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.tslLength2 = New System.Windows.Forms.ToolStripLabel
        Me.tslName2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip
        Me.tsbFileOpenAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbFFAll = New System.Windows.Forms.ToolStripButton
        Me.tsbBeAll = New System.Windows.Forms.ToolStripButton
        Me.tsbAfAll = New System.Windows.Forms.ToolStripButton
        Me.tsbREWAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbPlayAll = New System.Windows.Forms.ToolStripButton
        Me.tsbPauseAll = New System.Windows.Forms.ToolStripButton
        Me.tsbStopAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSetting = New System.Windows.Forms.ToolStripButton
        Me.tscBox5 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.HScrollBar2 = New System.Windows.Forms.HScrollBar
        Me.PictureBox0 = New System.Windows.Forms.PictureBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.hsbVolume = New System.Windows.Forms.HScrollBar
        Me.tsbBookm1 = New System.Windows.Forms.ToolStripButton
        Me.tsbBookm2 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(622, 24)
        Me.MenuStrip1.TabIndex = 3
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
        Me.開くOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左ウィンドウで開くToolStripMenuItem, Me.右ウィンドウで開くToolStripMenuItem, Me.左右のウィンドウで開くToolStripMenuItem})
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.開くOToolStripMenuItem.Text = "開く(&O)"
        '
        '左ウィンドウで開くToolStripMenuItem
        '
        Me.左ウィンドウで開くToolStripMenuItem.Name = "左ウィンドウで開くToolStripMenuItem"
        Me.左ウィンドウで開くToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.左ウィンドウで開くToolStripMenuItem.Text = "左ウィンドウで開く"
        '
        '右ウィンドウで開くToolStripMenuItem
        '
        Me.右ウィンドウで開くToolStripMenuItem.Name = "右ウィンドウで開くToolStripMenuItem"
        Me.右ウィンドウで開くToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.右ウィンドウで開くToolStripMenuItem.Text = "右ウィンドウで開く"
        '
        '左右のウィンドウで開くToolStripMenuItem
        '
        Me.左右のウィンドウで開くToolStripMenuItem.Name = "左右のウィンドウで開くToolStripMenuItem"
        Me.左右のウィンドウで開くToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.左右のウィンドウで開くToolStripMenuItem.Text = "左右のウィンドウで開く"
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
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen1, Me.ToolStripSeparator1, Me.tsbFF1, Me.tsbBe1, Me.tsbAf1, Me.tsbREW1, Me.ToolStripSeparator2, Me.tsbPlay1, Me.tsbPause1, Me.tsbStop1, Me.tsbRepetition1, Me.tsbBookm1, Me.ToolStripSeparator3, Me.tslPosition1, Me.ToolStripLabel1, Me.tslLength1, Me.tslName1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(622, 31)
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
        Me.tsbFileOpen1.Text = "左ウィンドウで開く"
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
        Me.tsbFF1.Text = "先頭に移動"
        Me.tsbFF1.ToolTipText = "先頭へ移動"
        '
        'tsbBe1
        '
        Me.tsbBe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBe1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBe1.Name = "tsbBe1"
        Me.tsbBe1.Size = New System.Drawing.Size(23, 28)
        Me.tsbBe1.Text = "コマ戻し"
        '
        'tsbAf1
        '
        Me.tsbAf1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAf1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAf1.Name = "tsbAf1"
        Me.tsbAf1.Size = New System.Drawing.Size(23, 28)
        Me.tsbAf1.Text = "コマ送り"
        '
        'tsbREW1
        '
        Me.tsbREW1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREW1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREW1.Name = "tsbREW1"
        Me.tsbREW1.Size = New System.Drawing.Size(23, 28)
        Me.tsbREW1.Text = "最後に移動"
        Me.tsbREW1.ToolTipText = "最後へ移動"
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
        Me.tsbRepetition1.ToolTipText = "リピート"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tslPosition1
        '
        Me.tslPosition1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tslPosition1.Name = "tslPosition1"
        Me.tslPosition1.Size = New System.Drawing.Size(84, 28)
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
        Me.tslLength1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength1.Name = "tslLength1"
        Me.tslLength1.Size = New System.Drawing.Size(84, 28)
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
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpen2, Me.ToolStripSeparator4, Me.tsbFF2, Me.tsbBe2, Me.tsbAf2, Me.tsbREW2, Me.ToolStripSeparator5, Me.tsbPlay2, Me.tsbPause2, Me.tsbStop2, Me.tsbRepetition2, Me.tsbBookm2, Me.ToolStripSeparator6, Me.tslPosition2, Me.ToolStripLabel2, Me.tslLength2, Me.tslName2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 55)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(622, 31)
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
        Me.tsbFileOpen2.Text = "右ウィンドウで開く"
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
        Me.tsbFF2.Text = "先頭に移動"
        Me.tsbFF2.ToolTipText = "先頭へ移動"
        '
        'tsbBe2
        '
        Me.tsbBe2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBe2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBe2.Name = "tsbBe2"
        Me.tsbBe2.Size = New System.Drawing.Size(23, 28)
        Me.tsbBe2.Text = "コマ戻し"
        '
        'tsbAf2
        '
        Me.tsbAf2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAf2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAf2.Name = "tsbAf2"
        Me.tsbAf2.Size = New System.Drawing.Size(23, 28)
        Me.tsbAf2.Text = "コマ送り"
        '
        'tsbREW2
        '
        Me.tsbREW2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREW2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREW2.Name = "tsbREW2"
        Me.tsbREW2.Size = New System.Drawing.Size(23, 28)
        Me.tsbREW2.Text = "最後に移動"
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
        Me.tsbRepetition2.ToolTipText = "リピート"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'tslPosition2
        '
        Me.tslPosition2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslPosition2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslPosition2.Name = "tslPosition2"
        Me.tslPosition2.Size = New System.Drawing.Size(84, 28)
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
        Me.tslLength2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslLength2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tslLength2.Name = "tslLength2"
        Me.tslLength2.Size = New System.Drawing.Size(84, 28)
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
        'ToolStrip5
        '
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFileOpenAll, Me.ToolStripSeparator13, Me.tsbFFAll, Me.tsbBeAll, Me.tsbAfAll, Me.tsbREWAll, Me.ToolStripSeparator14, Me.tsbPlayAll, Me.tsbPauseAll, Me.tsbStopAll, Me.ToolStripSeparator15, Me.tsbSetting, Me.tscBox5, Me.ToolStripSeparator7})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 86)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip5.Size = New System.Drawing.Size(622, 31)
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
        Me.tsbFFAll.Text = "全ての動画を先頭に移動"
        Me.tsbFFAll.ToolTipText = "先頭へ移動"
        '
        'tsbBeAll
        '
        Me.tsbBeAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBeAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBeAll.Name = "tsbBeAll"
        Me.tsbBeAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbBeAll.Text = "全ての動画をコマ戻し"
        '
        'tsbAfAll
        '
        Me.tsbAfAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAfAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAfAll.Name = "tsbAfAll"
        Me.tsbAfAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbAfAll.Text = "全ての動画をコマ送り"
        '
        'tsbREWAll
        '
        Me.tsbREWAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbREWAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbREWAll.Name = "tsbREWAll"
        Me.tsbREWAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbREWAll.Text = "全ての動画を最後に移動"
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
        Me.tsbPlayAll.ToolTipText = "再生"
        '
        'tsbPauseAll
        '
        Me.tsbPauseAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPauseAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPauseAll.Name = "tsbPauseAll"
        Me.tsbPauseAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbPauseAll.Text = "ToolStripButton36"
        Me.tsbPauseAll.ToolTipText = "一時停止"
        '
        'tsbStopAll
        '
        Me.tsbStopAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStopAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStopAll.Name = "tsbStopAll"
        Me.tsbStopAll.Size = New System.Drawing.Size(23, 28)
        Me.tsbStopAll.Text = "ToolStripButton37"
        Me.tsbStopAll.ToolTipText = "停止"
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
        Me.tscBox5.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscBox5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tscBox5.Name = "tscBox5"
        Me.tscBox5.Size = New System.Drawing.Size(90, 31)
        Me.tscBox5.Text = "320×480"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssLabel1, Me.ToolStripStatusLabel1, Me.tssLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 265)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(622, 22)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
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
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(146, 17)
        Me.ToolStripStatusLabel1.Text = "UPDATE 2009/11/04"
        '
        'tssLabel2
        '
        Me.tssLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tssLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssLabel2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.tssLabel2.Name = "tssLabel2"
        Me.tssLabel2.Size = New System.Drawing.Size(146, 17)
        Me.tssLabel2.Text = "UPDATE 2009/11/04"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(111, 180)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(34, 180)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 19)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar1.Location = New System.Drawing.Point(292, 42)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(320, 10)
        Me.HScrollBar1.TabIndex = 14
        '
        'HScrollBar2
        '
        Me.HScrollBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar2.Location = New System.Drawing.Point(292, 72)
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(320, 10)
        Me.HScrollBar2.TabIndex = 15
        '
        'PictureBox0
        '
        Me.PictureBox0.Location = New System.Drawing.Point(566, 89)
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
        Me.ImageList1.Images.SetKeyName(5, "object_06")
        Me.ImageList1.Images.SetKeyName(6, "object_07")
        Me.ImageList1.Images.SetKeyName(7, "object_12")
        Me.ImageList1.Images.SetKeyName(8, "object_13")
        Me.ImageList1.Images.SetKeyName(9, "Forward")
        Me.ImageList1.Images.SetKeyName(10, "pause")
        Me.ImageList1.Images.SetKeyName(11, "stop")
        Me.ImageList1.Images.SetKeyName(12, "Repeat")
        Me.ImageList1.Images.SetKeyName(13, "Repeat_01")
        Me.ImageList1.Images.SetKeyName(14, "tool")
        Me.ImageList1.Images.SetKeyName(15, "capture")
        '
        'TextBox1
        '
        Me.TextBox1.AllowDrop = True
        Me.TextBox1.Location = New System.Drawing.Point(460, 89)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 19)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.Visible = False
        '
        'hsbVolume
        '
        Me.hsbVolume.Location = New System.Drawing.Point(384, 93)
        Me.hsbVolume.Name = "hsbVolume"
        Me.hsbVolume.Size = New System.Drawing.Size(83, 15)
        Me.hsbVolume.TabIndex = 22
        '
        'tsbBookm1
        '
        Me.tsbBookm1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBookm1.Image = CType(resources.GetObject("tsbBookm1.Image"), System.Drawing.Image)
        Me.tsbBookm1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBookm1.Name = "tsbBookm1"
        Me.tsbBookm1.Size = New System.Drawing.Size(28, 28)
        Me.tsbBookm1.Text = "ToolStripButton1"
        Me.tsbBookm1.ToolTipText = "ブックマーク"
        '
        'tsbBookm2
        '
        Me.tsbBookm2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBookm2.Image = CType(resources.GetObject("tsbBookm2.Image"), System.Drawing.Image)
        Me.tsbBookm2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBookm2.Name = "tsbBookm2"
        Me.tsbBookm2.Size = New System.Drawing.Size(28, 28)
        Me.tsbBookm2.Text = "ToolStripButton2"
        Me.tsbBookm2.ToolTipText = "ブックマーク"
        '
        'frmMovie2
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(622, 287)
        Me.Controls.Add(Me.hsbVolume)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox0)
        Me.Controls.Add(Me.HScrollBar2)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip5)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMovie2"
        Me.Text = "Mview41"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbFileOpen1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFileOpen2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFileOpenAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tscBox5 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbFF1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBe1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAf1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbREW1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPlay1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPause1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStop1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslLength1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tssLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tslPosition2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFF2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBe2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAf2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbREW2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPlay2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPause2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStop2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFFAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBeAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAfAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbREWAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPlayAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPauseAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStopAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tslPosition1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tssLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslLength2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents HScrollBar2 As System.Windows.Forms.HScrollBar
    Friend WithEvents PictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslName1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslName2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents バージョン情報VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ストロボ写真作成SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents 左ウィンドウで開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 右ウィンドウで開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左右のウィンドウで開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hsbVolume As System.Windows.Forms.HScrollBar
    Friend WithEvents tsbRepetition1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRepetition2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBookm1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBookm2 As System.Windows.Forms.ToolStripButton

End Class
