' Plays two video files side by side through MCI command strings: the alias video1 draws into
' PictureBox1 and video2 into PictureBox2. Toolbar buttons, menu items, drag and drop and the seek
' bars share handlers that read the sender's Tag (1 = left, 2 = right, 5 = both) to choose the
' alias, scroll bar and labels to act on. Opening a file stops and closes the alias, attaches it
' to its picture box, switches its time format to milliseconds, sizes the scroll bar to the clip
' length and starts playback. The l_blnMovie1 and l_blnMovie2 flags record which clip counts as
' playing; TimerSet turns Timer1 on while either flag is set, and each tick copies the player
' position into the matching scroll bar and handles the end of a clip. Pane size comes from the
' display-mode combo through ResizeEvents, and the window position, seek steps and mode are kept
' in My.Settings between runs.
Imports FenlaTro.basMCIplay
Imports FenlaTro.basBaseModule
Imports System.IO

Public Class frmMovie2

    ''' <summary>
    ''' Screen position of l_pntClientPoint, recomputed in frmMovie2_Load and frmMovie2_Move and
    ''' shown in the window text.
    ''' </summary>
    Private l_pntScreenPoint As System.Drawing.Point
    ''' <summary>
    ''' Client-area point passed to PointToScreen; at its default of (0,0) it maps to the top-left
    ''' corner of the client area.
    ''' </summary>
    Private l_pntClientPoint As System.Drawing.Point
    Private l_strFileName As String        'ファイルの名前を保存する変数
    ''' <summary>
    ''' Used only by ResizeEvents2 in this file, as the top edge of both destination rectangles.
    ''' </summary>
    Private l_lngViewTop As Long        '表示位置TOP用
    ''' <summary>
    ''' Pane size in pixels, set by the resize routines and sent as the width and height of every
    ''' 'put ... destination' rectangle when a file is opened.
    ''' </summary>
    Private l_lngViewWidth As Long      'ピクチャーボックス幅用
    Private l_lngViewHeight As Long     'ピクチャーボックス高さ用
    ''' <summary>
    ''' Lengths read right after opening in the both-panes path; the single-pane paths use a local
    ''' instead, and Timer1_Tick reads the length again through mGetLengthNum on each tick.
    ''' </summary>
    Private l_lngLength1 As Long        '動画１の再生時間
    Private l_lngLength2 As Long        '動画２の再生時間
    ''' <summary>
    ''' Playing flags: Timer1_Tick polls only an alias whose flag is set, tsbPlay1_Click toggles on
    ''' it, and every pause, stop, seek and scroll handler clears it before acting, so the next tick
    ''' does not overwrite the scroll bar with the player's position.
    ''' </summary>
    Private l_blnMovie1 As Boolean      '動画が再生中かを判定
    Private l_blnMovie2 As Boolean      '動画２が再生中かを判定
    ''' <summary>
    ''' Last pointer position in client coordinates; frmMovie2_MouseMove updates it and
    ''' frmMovie2_DragDrop overwrites it with the drop point before hit-testing the panes.
    ''' </summary>
    Private l_lngX As Long              'マウスのX座標
    Private l_lngY As Long              'マウスのY座標
    ''' <summary>
    ''' Repeat flags toggled by tsbRepetition1_Click and tsbRepetition2_Click and read by
    ''' Timer1_Tick only when a clip reaches its end.
    ''' </summary>
    Private l_blnMovie1_Rep As Boolean      'リピートフラグ
    Private l_blnMovie2_Rep As Boolean      'リピートフラグ
    ''' <summary>
    ''' Seek steps in milliseconds that SeekSeek adds to or subtracts from a scroll bar; loaded from
    ''' and saved to My.Settings and exposed through Seek1 and Seek2.
    ''' </summary>
    Private l_lngSeek1 As Long
    Private l_lngSeek2 As Long
    ''' <summary>
    ''' View mode code loaded from My.Settings in frmMovie2_Load and written back in
    ''' frmMovie2_FormClosed; nothing in this file changes it in between.
    ''' </summary>
    Private l_intViewMode As Integer

    ''' <summary>
    ''' Must run before any handler that reads sender.tag, which is why frmMovie2_Load calls it
    ''' first. One Try covers every assignment, so a failure skips all the ones after it.
    ''' </summary>
    Private Sub Init()
        Try

            '参照名を代入
            tsbFileOpen1.Tag = 1
            tsbFileOpen2.Tag = 2
            tsbFileOpenAll.Tag = 5

            tsbFF1.Tag = 1
            tsbFF2.Tag = 2
            tsbFFAll.Tag = 5

            tsbBe1.Tag = 1
            tsbBe2.Tag = 2
            tsbBeAll.Tag = 5

            tsbAf1.Tag = 1
            tsbAf2.Tag = 2
            tsbAfAll.Tag = 5

            tsbREW1.Tag = 1
            tsbREW2.Tag = 2
            tsbREWAll.Tag = 5

            tsbPlay1.Tag = 1
            tsbPlay2.Tag = 2
            tsbPlayAll.Tag = 5

            tsbPause1.Tag = 1
            tsbPause2.Tag = 2
            tsbPauseAll.Tag = 5
            ' Pause1 and Pause2 stay hidden because tsbPlay1_Click toggles a single pane between
            ' playing and paused; only the both-panes pause button is shown.
            tsbPause1.Visible = False
            tsbPause2.Visible = False

            tsbStop1.Tag = 1
            tsbStop2.Tag = 2
            tsbStopAll.Tag = 5

            HScrollBar1.Tag = 1
            HScrollBar2.Tag = 2
            PictureBox1.Tag = 1
            PictureBox2.Tag = 2






            tsbFileOpen1.Image = Me.ImageList1.Images("openfolder")
            tsbFF1.Image = Me.ImageList1.Images("object_12")
            tsbBe1.Image = Me.ImageList1.Images("object_06")
            tsbAf1.Image = Me.ImageList1.Images("object_07")
            tsbREW1.Image = Me.ImageList1.Images("object_13")
            ' The pause and Forward icons are also swapped onto tsbPlay1 and tsbPlay2 by
            ' Timer1_Tick to show whether each clip is playing.
            tsbPlay1.Image = Me.ImageList1.Images("Forward")

            tsbPause1.Image = Me.ImageList1.Images("pause")
            tsbStop1.Image = Me.ImageList1.Images("stop")
            ' Repeat_01 is the repeat-off icon; tsbRepetition1_Click swaps it with Repeat.
            tsbRepetition1.Image = Me.ImageList1.Images("Repeat_01")
            tsbSetting.Image = Me.ImageList1.Images("tool")
            tsbBookm1.Image = Me.ImageList1.Images("capture")

            ' These replace the image set by key "openfolder" above, so each open button shows its
            ' own pane's icon.
            tsbFileOpen1.Image = Me.ImageList1.Images("monitaro1.ico")
            tsbFileOpen2.Image = Me.ImageList1.Images("monitaro2.ico")


            ' The set-2 and both-panes buttons reuse the set-1 Image objects, so the set-1 icons
            ' must be loaded above first.
            tsbFF2.Image = tsbFF1.Image
            tsbFFAll.Image = tsbFF1.Image
            tsbBe2.Image = tsbBe1.Image
            tsbBeAll.Image = tsbBe1.Image
            tsbAf2.Image = tsbAf1.Image
            tsbAfAll.Image = tsbAf1.Image
            tsbREW2.Image = tsbREW1.Image
            tsbREWAll.Image = tsbREW1.Image
            tsbPlay2.Image = tsbPlay1.Image
            tsbPlayAll.Image = tsbPlay1.Image
            tsbPause2.Image = tsbPause1.Image
            tsbPauseAll.Image = tsbPause1.Image
            tsbStop2.Image = tsbStop1.Image
            tsbStopAll.Image = tsbStop1.Image
            tsbRepetition2.Image = tsbRepetition1.Image
            tsbBookm2.Image = tsbBookm1.Image
        Catch ex As Exception
            MessageBox.Show("Init" & vbNewLine & ex.Message)
        End Try
    End Sub

#Region "ｂ／ｐＲＯＣ＆Ｆｏｒｍ＆Ｅｎｄ"

    '犬プロシージャー群


    'ファイルD&D(ドラック&ドロップ)
    '一度全ての再生を停止し、全ての動画を開放する
    '動画を再生する場所、大きさを決定
    '小さな数字のAliasを使用する、
    'video1,2にて問題発生のため
    Private Sub frmMovie2_DragDrop(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.DragEventArgs) _
                                   Handles MyBase.DragDrop
        ' Loads the first dropped file into the pane under the drop point. Here sender is the form
        ' itself, so the hit test stores its result in the form's Tag, and a drop outside both
        ' panes leaves the Tag from the previous drop in force.
        Dim aryFileName As String() = CType( _
                   e.Data.GetData(DataFormats.FileDrop), String())
        Dim l_lngLength As Long
        Dim str_Alias As String
        Dim strFileName_D As String
        Dim strFN_D As String = New String("")
        Dim tsl_D As ToolStripLabel = Nothing
        Dim tsl_Filename As ToolStripLabel = Nothing
        Dim hsb_d As HScrollBar = Nothing
        Dim pic_D As PictureBox = Nothing

        Try
            ' DragEventArgs gives X and Y in screen coordinates, so they are converted to client
            ' space before being compared with the picture boxes' bounds.
            Dim pntDrop As Point = Me.PointToClient(New Point(e.X, e.Y))
            l_lngX = pntDrop.X
            l_lngY = pntDrop.Y
            str_Alias = ""
            strFN_D = ""

            'クライアント座標に対してどこにD&D(ドラック&ドロップ)されたかをみて
            'そのコントロールのタグに"1"をセット 
            If PictureBox1.Left < l_lngX And _
            PictureBox1.Width > l_lngX And _
            PictureBox1.Top < l_lngY And _
            PictureBox1.Height + PictureBox1.Top > l_lngY Then
                ' The test compares against Width rather than Left + Width; this gives the pane's
                ' right edge because ResizeEvents keeps PictureBox1.Left at 0.
                sender.tag = 1
            End If


            ' PictureBox2 sits at Left = PictureBox1.Width with the same size and top, so Width *
            ' 2 is its right edge and PictureBox1's vertical bounds serve for it. Example: with
            ' 320x240 panes, a drop at x = 400 fails the first test and passes this one, giving
            ' Tag 2. A drop exactly on the seam at x = 320 matches neither test.
            If PictureBox2.Left < l_lngX And _
            PictureBox2.Width * 2 > l_lngX And _
            PictureBox1.Top < l_lngY And _
            PictureBox1.Height + PictureBox1.Top > l_lngY Then
                sender.tag = 2
            End If

            ' Picks the alias, length label, scroll bar, name label and picture box for the chosen
            ' pane. Case 5 only sets both flags because the branch below names its controls
            ' directly.
            Select Case sender.tag
                Case 1
                    str_Alias = "video1"
                    tsl_D = tslLength1
                    hsb_d = HScrollBar1
                    l_blnMovie1 = True
                    tsl_Filename = tslName1
                    pic_D = PictureBox1
                Case 2
                    str_Alias = "video2"
                    tsl_D = tslLength2
                    hsb_d = HScrollBar2
                    l_blnMovie2 = True
                    tsl_Filename = tslName2
                    pic_D = PictureBox2
                Case 5
                    l_blnMovie1 = True
                    l_blnMovie2 = True
            End Select

            'ｆ件目のファイル名を取得
            strFileName_D = aryFileName(0)
            ' DragEnter has already refused the drop unless every dropped path exists, so this
            ' path names an existing file.
            strFN_D = Path.GetFileName(strFileName_D)


            '今回２つの動画を起動せねばならないから・・・　とりあえず
            'aryFileName(0)だけ取るようにしておく
            'ただ、ビデオ制御を行うのは分割後の制御するビデオをマウスでD&Dした場合のみ？
            'もしくは・・対象ビデオコントロールを再度用意するか・・
            If sender.tag = 5 Then
                'まず、全ての再生を停止
                AllStop()
                'まず、全ての動画を閉じる
                AllClose()


                '動画ファイルをオープン
                MovieFileOpen(strFileName_D, "video1", PictureBox1)
                ' Both aliases get the same dropped file, each attached to its own pane, so the
                ' two panes can be stepped independently through one clip.
                MovieFileOpen(strFileName_D, "video2", PictureBox2)

                'データの再生場所を指定
                ' The origin is 0 0 because MovieFileOpen attached each alias to its own picture
                ' box window. Destination coordinates are relative to that box, not to the form.
                mSendString("put video1 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
                mSendString("put video2 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)

                '時間の単位を変化
                mSendString("set video1 time format milliseconds")
                mSendString("set video2 time format milliseconds")
                ' The lengths are read after the switch to milliseconds, so they share the units
                ' of the scroll bars that SeekSeek and Timer1_Tick move.
                l_lngLength1 = mGetLengthNum("video1")
                l_lngLength2 = mGetLengthNum("video2")
                tslLength1.Text = basMCIplay.TimeConvert(l_lngLength1)
                tslLength2.Text = basMCIplay.TimeConvert(l_lngLength2)

                HScrollBar1.Minimum = 0
                HScrollBar2.Minimum = 0
                'LagrかChangeで分割
                HScrollBar1.Maximum = l_lngLength1
                HScrollBar2.Maximum = l_lngLength2

                ' The step sizes become one second only for clips longer than 1000 ms; shorter
                ' clips keep the bar's existing steps. Example: a 90000 ms clip gives Maximum
                ' 90000 and moves 1000 ms per arrow click.
                If l_lngLength1 > 1000 Then
                    HScrollBar1.LargeChange = 1000
                    HScrollBar1.SmallChange = 1000
                End If

                If l_lngLength2 > 1000 Then
                    HScrollBar2.LargeChange = 1000
                    HScrollBar2.SmallChange = 1000
                End If

                '動画を再生
                mSendString("play video1")
                mSendString("play video2")
                tslName1.Text = strFN_D
                tslName2.Text = strFN_D
            Else
                'まず、停止
                mStop(str_Alias)
                'まず、　閉じる
                mClose(str_Alias)
                ' Stop and close come before the reopen, so a clip already loaded in this pane is
                ' released first; the other pane is left as it was.
                MovieFileOpen(strFileName_D, str_Alias, pic_D)
                'データの再生場所を指定
                mSendString("put " & str_Alias & " destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
                '時間の単位を変化
                mSendString("set " & str_Alias & " time format milliseconds")
                ' Read after the time format is set, so the value is in milliseconds and becomes
                ' the bar's Maximum directly.
                l_lngLength = mGetLengthNum(str_Alias)
                tsl_D.Text = basMCIplay.TimeConvert(l_lngLength)

                hsb_d.Minimum = 0
                'LagrかChangeで分割
                hsb_d.Maximum = l_lngLength
                '↓にしておかないと内容に変更が気づかないケースがある
                If l_lngLength > 1000 Then
                    hsb_d.LargeChange = 1000
                    hsb_d.SmallChange = 1000
                End If
                '動画を再生
                mSendString("play " & str_Alias)

                tsl_Filename.Text = strFN_D
            End If

            ' A flag was set in the Select above, so this call turns Timer1 on and the timer takes
            ' over updating the bar and icons.
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbFileOpen" & vbNewLine & ex.Message)
        End Try

    End Sub

    'マウスD&D(ドラック&ドロップ)
    Private Sub frmMovie2_DragEnter(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.DragEventArgs) _
                                   Handles MyBase.DragEnter
        ' Leaving Effect at its default refuses the drop, so DragDrop is raised only for file
        ' lists whose every entry exists; other data, or a single missing file, shows the no-drop
        ' cursor.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim aryFileName As String() = CType( _
                             e.Data.GetData(DataFormats.FileDrop), String())

            '全てのファイルが存在するかを調べる
            For Each fn As String In aryFileName
                If Not (System.IO.File.Exists(fn)) Then
                    Return
                End If
            Next fn
            'マウスカーソルをD&D時のマウスステジアムに変化
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ' ******************************************************************
    '   Close
    ' ******************************************************************

    Private Sub frmMovie2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saves the outer window position that frmMovie2_Load restores. The intViewMode written
        ' from the combo is then overwritten by l_intViewMode, so the mode stored is the one
        ' loaded at start-up.
        My.Settings.lngfrmTop = Me.Top
        My.Settings.lngfrmLeft = Me.Left
        If tscBox5.SelectedItem IsNot Nothing Then My.Settings.intViewMode = CType(tscBox5.SelectedItem, ComboItem).strCode
        My.Settings.lngSeek1 = l_lngSeek1
        My.Settings.lngSeek2 = l_lngSeek2
        My.Settings.intViewMode = l_intViewMode
        ' Stop runs before close for both aliases, the same order the open paths use.
        AllStop()
        AllClose()
    End Sub


    ' ******************************************************************
    '   メインフォームロード
    ' ******************************************************************

    Private Sub frmMovie2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Builds the display-mode list, restores the saved mode, position and seek steps, and
        ' shows the version and the client origin in the window text.
        Try
            '初期化プロシージャー呼出し
            Init()

            '1440×1200 Max
            With tscBox5
                '倍の大きさも用意
                .Items.Add(New ComboItem("240×136", 0)) '240 135  490 272
                .Items.Add(New ComboItem("240×180", 1))
                .Items.Add(New ComboItem("320×180", 2))
                .Items.Add(New ComboItem("320×240", 3))
                .Items.Add(New ComboItem("480×272", 4))
                .Items.Add(New ComboItem("480×320", 5))
                .Items.Add(New ComboItem("800×600", 6))
                .Items.Add(New ComboItem("フリーサイズ", 99))
            End With


            ' The saved value is used as a list index here, with the free-size code 99 at the last
            ' index, 7. Setting it raises SelectedIndexChanged, which sizes the panes and the form
            ' before the saved location is applied.
            tscBox5.SelectedIndex = IIf(My.Settings.intViewMode = 99, tscBox5.Items.Count - 1, My.Settings.intViewMode)

            'ステータスバーにバージョンを表示
            tssLabel1.Text = "System Version " & _
                System.Windows.Forms.Application.ProductVersion
            ' The location is applied after the restored mode has resized the form, so only the
            ' saved left and top are used, not a saved size.
            Me.Location = New Point(My.Settings.lngfrmLeft, My.Settings.lngfrmTop)
            l_lngSeek1 = My.Settings.lngSeek1
            l_lngSeek2 = My.Settings.lngSeek2
            l_intViewMode = My.Settings.intViewMode
            ' Computed after the location is set so the text shows the restored position. Example:
            ' a client origin at screen (100, 200) with a 24-pixel menu and three 25-pixel strips
            ' gives 100,299, because + binds tighter than & in VB.
            l_pntScreenPoint = Me.PointToScreen(l_pntClientPoint)

            'フォームのクライアント
            Me.Text = "Mview41 " & l_pntScreenPoint.X & "," & l_pntScreenPoint.Y + MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height + ToolStrip5.Height

            ToolStripStatusLabel1.Text = "UPDATE 2010/09/07"
        Catch ex As Exception
            MessageBox.Show("Form1_Load" & vbNewLine & ex.Message)
        End Try
    End Sub

#End Region

#Region "開く"

    ' ******************************************************************
    '   開く
    ' ******************************************************************

    Private Sub tsbFileOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tsbFileOpen1.Click, tsbFileOpen2.Click, tsbFileOpenAll.Click

        ' Shared by the three open buttons and, through PerformClick, the three open menu items;
        ' the button's Tag picks the pane. A cancelled dialog exits before the Select, so no alias
        ' or flag changes.
        Dim l_lngLength As Long
        Dim str_Alias As String
        Dim str_Path As String
        Dim str_Filename As String
        Dim tsl As ToolStripLabel = Nothing
        Dim tsl_Filename As ToolStripLabel = Nothing
        Dim hsb As HScrollBar = Nothing
        Dim pic As PictureBox = Nothing

        Try
            str_Alias = ""

            If Me.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            Select Case sender.tag
                Case 1
                    str_Alias = "video1"
                    tsl = tslLength1
                    hsb = HScrollBar1
                    l_blnMovie1 = True
                    tsl_Filename = tslName1
                    pic = PictureBox1
                Case 2
                    str_Alias = "video2"
                    tsl = tslLength2
                    hsb = HScrollBar2
                    l_blnMovie2 = True
                    tsl_Filename = tslName2
                    pic = PictureBox2
                Case 5
                    l_blnMovie1 = True
                    l_blnMovie2 = True
            End Select

            ' The full path goes to MCI and only the file name goes to the name labels.
            str_Path = OpenFileDialog1.FileName
            str_Filename = Path.GetFileName(str_Path)

            If sender.tag = 5 Then
                'まず、全ての再生を停止
                AllStop()
                'まず、全ての動画を閉じる
                AllClose()


                '動画ファイルをオープン
                MovieFileOpen(str_Path, "video1", PictureBox1)
                MovieFileOpen(str_Path, "video2", PictureBox2)

                'データの再生場所を指定
                mSendString("put video1 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
                mSendString("put video2 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)

                '時間の単位を変化
                mSendString("set video1 time format milliseconds")
                mSendString("set video2 time format milliseconds")
                l_lngLength1 = mGetLengthNum("video1")
                l_lngLength2 = mGetLengthNum("video2")
                tslLength1.Text = basMCIplay.TimeConvert(l_lngLength1)
                tslLength2.Text = basMCIplay.TimeConvert(l_lngLength2)

                HScrollBar1.Minimum = 0
                HScrollBar2.Minimum = 0

                HScrollBar1.Maximum = l_lngLength1
                HScrollBar2.Maximum = l_lngLength2

                If l_lngLength1 > 1000 Then
                    HScrollBar1.LargeChange = 1000
                    HScrollBar1.SmallChange = 1000
                End If

                If l_lngLength2 > 1000 Then
                    HScrollBar2.LargeChange = 1000
                    HScrollBar2.SmallChange = 1000
                End If


                ' Volume is applied after opening and before play, so a new clip starts at
                ' hsbVolume's level.
                mVolume("video1", hsbVolume.Value)
                mVolume("video2", hsbVolume.Value)
                '動画を再生
                mSendString("play video1")
                mSendString("play video2")
                tslName1.Text = str_Filename
                tslName2.Text = str_Filename
            Else
                'まず、停止
                mStop(str_Alias)
                'まず、　閉じる
                mClose(str_Alias)
                ' Same steps as the single-pane branch of frmMovie2_DragDrop, with the volume
                ' applied before play.
                MovieFileOpen(str_Path, str_Alias, pic)
                'データの再生場所を指定
                mSendString("put " & str_Alias & " destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
                '時間の単位を変化
                mSendString("set " & str_Alias & " time format milliseconds")
                l_lngLength = mGetLengthNum(str_Alias)
                tsl.Text = basMCIplay.TimeConvert(l_lngLength)

                hsb.Minimum = 0
                'LagrかChangeで分割
                hsb.Maximum = l_lngLength
                '↓にしておかないと内容に変更が気づかないケースがある
                If l_lngLength > 1000 Then
                    hsb.LargeChange = 1000
                    hsb.SmallChange = 1000
                End If
                mVolume(str_Alias, hsbVolume.Value)
                '動画を再生
                mSendString("play " & str_Alias)
                tsl_Filename.Text = str_Filename
            End If


            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbFileOpen" & vbNewLine & ex.Message)
        End Try
    End Sub
#End Region

#Region "MovieFileOpen2"

    ''' <summary>
    ''' Opens a file under an alias and attaches its output to the form's own window rather than a
    ''' picture box. Errors are shown and swallowed, and the return value is always the empty
    ''' string.
    ''' </summary>
    Private Function MovieFileOpen2(ByVal strFilename As String, _
                                   ByVal strAlias As String) As String

        MovieFileOpen2 = ""
        Try
            '動画ファイルをオープン
            mOpen(strFilename, strAlias)
            ' The MCI window command takes the handle as a decimal number, which IntPtr.ToString
            ' produces.
            mSendString("window " & strAlias & " handle " & Me.Handle.ToString)


        Catch ex As Exception
            MessageBox.Show("MovieFileOpen2" & vbNewLine & ex.Message)
        End Try

    End Function

#End Region

#Region "MovieFileOpen"

    ''' <summary>
    ''' Opens strFilename under strAlias and makes MCI draw into picPicture's window. The window
    ''' command names the alias, so it must follow mOpen. Errors are shown and not rethrown, so
    ''' callers carry on with their put, set and play commands either way; the return value is
    ''' always the empty string.
    ''' </summary>
    Private Function MovieFileOpen(ByVal strFilename As String, _
                                   ByVal strAlias As String, _
                                   ByVal picPicture As PictureBox) As String

        MovieFileOpen = ""
        Try
            '動画ファイルをオープン
            mOpen(strFilename, strAlias)
            mSendString("window " & strAlias & " handle " & picPicture.Handle.ToString)

        Catch ex As Exception
            MessageBox.Show("MovieFileOpen" & vbNewLine & ex.Message)
        End Try

    End Function
#End Region

#Region "ResizeEvents2"
    ''' <summary>
    ''' Sets the pane size for a mode code and places both destinations on one surface, video1 at
    ''' left 0 and video2 one pane width to the right, then sizes the client area to two panes
    ''' across and two pane heights below the strips. Example: mode 2 gives 320x180, video2 at x =
    ''' 320, and a client area 640 wide and l_lngViewTop + 360 + the status bar tall.
    ''' </summary>
    Public Sub ResizeEvents2(ByVal strMode As String)
        Dim l_lngViewLeft As Long
        Dim lngViewTop As Long

        Try


            Select Case strMode
                Case 0
                    l_lngViewWidth = 240
                    l_lngViewHeight = 136
                Case 1
                    l_lngViewWidth = 240
                    l_lngViewHeight = 180
                Case 2
                    l_lngViewWidth = 320
                    l_lngViewHeight = 180
                Case 3
                    l_lngViewWidth = 320
                    l_lngViewHeight = 240
                Case 4
                    l_lngViewWidth = 480
                    l_lngViewHeight = 272
                Case 5
                    l_lngViewWidth = 480
                    l_lngViewHeight = 320
                Case 6
                    l_lngViewWidth = 800
                    l_lngViewHeight = 600
                Case 99
                    ' Me.Width is the outer width; the Double result is rounded to Long on
                    ' assignment, so an outer width of 801 gives 400, since 400.5 rounds to even.
                    l_lngViewWidth = Me.Width / 2
                    l_lngViewHeight = Me.Height - (ToolStrip1.Height * 3) - MenuStrip1.Height - StatusStrip1.Height
            End Select
            ' l_lngViewTop is read here before it is recomputed below, so the rectangles use the
            ' value left by the previous call, and 0 on the first.
            lngViewTop = l_lngViewTop
            l_lngViewLeft = 0
            mSendString("put video1 destination  at " & l_lngViewLeft & " " & lngViewTop & " " & l_lngViewWidth & " " & l_lngViewHeight)
            lngViewTop = l_lngViewTop
            l_lngViewLeft = l_lngViewWidth
            mSendString("put video2 destination  at " & l_lngViewLeft & " " & lngViewTop & " " & l_lngViewWidth & " " & l_lngViewHeight)

            '適当に大きさを決める
            l_lngViewTop = MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height + ToolStrip5.Height

            'ピクチャーボックスの大きさに合わせて
            'フォームの大きさを変更する
            Me.ClientSize = New System.Drawing.Size(l_lngViewWidth * 2, _
            l_lngViewTop + (l_lngViewHeight * 2) + StatusStrip1.Height)
        Catch ex As Exception
            MessageBox.Show("ResizeEvents" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

#Region "ResizeEvents"
    ''' <summary>
    ''' Sizes both panes for a combo code and points both aliases at them. The Case labels compare
    ''' strMode as a number, while the free-size test below compares it as text; both agree for
    ''' the codes added in frmMovie2_Load.
    ''' </summary>
    Public Sub ResizeEvents(ByVal strMode As String)
        ' Example: mode 3 with 25-pixel strips, a 24-pixel menu and a 22-pixel status bar gives
        ' two 320x240 panes and a client area of 640 by 240 + 22 + 24 + 75 = 361.
        Dim strCmdName As String
        Dim strCmdParam As String

        Try
            '表示モードコンボ変更すれば...
            Select Case strMode
                Case 0
                    PictureBox1.Size = New System.Drawing.Size(240, 136)
                    l_lngViewWidth = 240
                    l_lngViewHeight = 136
                Case 1
                    PictureBox1.Size = New System.Drawing.Size(240, 180)
                    l_lngViewWidth = 240
                    l_lngViewHeight = 180
                Case 2
                    PictureBox1.Size = New System.Drawing.Size(320, 180)
                    l_lngViewWidth = 320
                    l_lngViewHeight = 180
                Case 3
                    PictureBox1.Size = New System.Drawing.Size(320, 240)
                    l_lngViewWidth = 320
                    l_lngViewHeight = 240
                Case 4
                    PictureBox1.Size = New System.Drawing.Size(480, 272)
                    l_lngViewWidth = 480
                    l_lngViewHeight = 272
                Case 5
                    PictureBox1.Size = New System.Drawing.Size(480, 320)
                    l_lngViewWidth = 480
                    l_lngViewHeight = 320
                Case 6
                    PictureBox1.Size = New System.Drawing.Size(800, 600)
                    l_lngViewWidth = 800
                    l_lngViewHeight = 600
                Case 99
                    ' Free size derives the pane from the current client area: half its width, and
                    ' its height minus the menu, the status bar and three strips of ToolStrip1's
                    ' height. Example: a 961x600 client area with the heights above gives 480x479,
                    ' since 480.5 rounds to even.
                    PictureBox1.Size = New System.Drawing.Size(Me.ClientRectangle.Width / 2, Me.ClientRectangle.Height - (ToolStrip1.Height * 3) - MenuStrip1.Height - StatusStrip1.Height)
                    l_lngViewWidth = Me.PictureBox1.Size.Width
                    l_lngViewHeight = Me.PictureBox1.Size.Height
            End Select

            ' In free size the form sizes the panes, so the form is left alone. frmMovie2_Resize
            ' calls this method in that mode, and setting ClientSize here would raise Resize
            ' again.
            If strMode = "99" Then

            Else
                '変更されたPicture1.Wieth及びPicture1.Height　に適応
                'するようにフォームの大きさを変更する。。。
                Me.ClientSize = New System.Drawing.Size(l_lngViewWidth * 2, l_lngViewHeight + StatusStrip1.Height + MenuStrip1.Height + (ToolStrip1.Height * 3))
            End If


            ' PictureBox2 always mirrors PictureBox1, which the pane hit test in
            ' frmMovie2_DragDrop depends on.
            PictureBox2.Size = PictureBox1.Size


            ' Sent through mciSendString directly rather than mSendString, and the reply is not
            ' examined. Both aliases use PictureBox1's size, which equals PictureBox2's after the
            ' copy above.
            strCmdName = "put video1 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            strCmdParam = 1
            mciSendString(strCmdName, strCmdParam, 0, 1)

            strCmdName = "put video2 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            strCmdParam = 1
            mciSendString(strCmdName, strCmdParam, 0, 1)


            ' The top counts the menu plus three strips of ToolStrip1's height, the same sum the
            ' fixed-mode client height uses, so the panes fill the space between the strips and
            ' the status bar.
            PictureBox1.Left = 0
            PictureBox1.Top = ToolStrip1.Height * 3 + MenuStrip1.Height


            ' PictureBox2 starts where PictureBox1 ends, so the pair is exactly two pane widths
            ' across.
            PictureBox2.Left = PictureBox1.Width
            PictureBox2.Top = PictureBox1.Top

        Catch ex As Exception
            MessageBox.Show("ResizeEvents" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

#Region "ResizeEventsResize"
    ''' <summary>
    ''' Sizes and places the panes like ResizeEvents but never changes the form's size. Free size
    ''' here is measured from the outer Width and Height rather than the client rectangle, so the
    ''' panes come out larger by the border and title bar.
    ''' </summary>
    Public Sub ResizeEventsResize(ByVal strMode As String)
        Dim strCmdName As String
        Dim strCmdParam As String

        Try
            '表示モードコンボ変更すれば...
            Select Case strMode
                Case 0
                    PictureBox1.Size = New System.Drawing.Size(240, 136)
                    l_lngViewWidth = 240
                    l_lngViewHeight = 136
                Case 1
                    PictureBox1.Size = New System.Drawing.Size(240, 180)
                    l_lngViewWidth = 240
                    l_lngViewHeight = 180
                Case 2
                    PictureBox1.Size = New System.Drawing.Size(320, 180)
                    l_lngViewWidth = 320
                    l_lngViewHeight = 180
                Case 3
                    PictureBox1.Size = New System.Drawing.Size(320, 240)
                    l_lngViewWidth = 320
                    l_lngViewHeight = 240
                Case 4
                    PictureBox1.Size = New System.Drawing.Size(480, 272)
                    l_lngViewWidth = 480
                    l_lngViewHeight = 272
                Case 5
                    PictureBox1.Size = New System.Drawing.Size(480, 320)
                    l_lngViewWidth = 480
                    l_lngViewHeight = 320
                Case 6
                    PictureBox1.Size = New System.Drawing.Size(800, 600)
                    l_lngViewWidth = 800
                    l_lngViewHeight = 600
                Case 99
                    PictureBox1.Size = New System.Drawing.Size(Me.Width / 2, Me.Height - (ToolStrip1.Height * 3 + MenuStrip1.Height + StatusStrip1.Height))
                    l_lngViewWidth = Me.Width / 2
                    l_lngViewHeight = Me.Height - (ToolStrip1.Height * 3 + MenuStrip1.Height + StatusStrip1.Height)
            End Select




            PictureBox2.Size = PictureBox1.Size


            strCmdName = "put video1 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            strCmdParam = 1
            mciSendString(strCmdName, strCmdParam, 0, 1)

            strCmdName = "put video2 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            strCmdParam = 1
            mciSendString(strCmdName, strCmdParam, 0, 1)


            PictureBox1.Left = 0
            PictureBox1.Top = ToolStrip1.Height * 3 + MenuStrip1.Height


            PictureBox2.Left = PictureBox1.Width
            PictureBox2.Top = PictureBox1.Top

        Catch ex As Exception
            MessageBox.Show("ResizeEvents" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

#Region "表示モードコンボ"
    ''' <summary>
    ''' The selected ComboItem's strCode is passed on as the mode that ResizeEvents matches.
    ''' </summary>
    Private Sub tscBox5_SelectedIndexChanged(ByVal sender As System.Object, _
           ByVal e As System.EventArgs) Handles tscBox5.SelectedIndexChanged
        Try
            ' This also runs when frmMovie2_Load restores the saved index, which is how the panes get
            ' their size at startup.
            Me.ResizeEvents(CType(tscBox5.SelectedItem, ComboItem).strCode)
        Catch ex As Exception
            MessageBox.Show("tscBox5_SelectedIndexChanged" & vbNewLine & ex.Message)
        End Try

    End Sub

    Private Sub tscBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscBox5.Click

    End Sub

#End Region

#Region "ウィンドウクローズ"

    ''' <summary>
    ''' Both closes share one Try, so if closing video1 throws, video2 is left open and only a
    ''' message is shown.
    ''' </summary>
    Private Sub AllClose()
        Try
            '操作ヘッダーを制御するためにまず、全て閉じる

            basMCIplay.mClose("video1")
            basMCIplay.mClose("video2")
        Catch ex As Exception
            MessageBox.Show("AllClose" & vbNewLine & ex.Message)
        End Try

    End Sub
#End Region

#Region "停止"

    ''' <summary>
    ''' Callers run this before AllClose. As in AllClose, a failure on video1 skips video2.
    ''' </summary>
    Private Sub AllStop()
        Try
            '操作ヘッダーを制御するためにまず、全て停止


            mStop("video1")
            mStop("video2")
        Catch ex As Exception
            MessageBox.Show("AllStop" & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Pauses both aliases without touching any flag or scroll bar; callers clear the flags
    ''' themselves.
    ''' </summary>
    Private Sub AllPause()
        Try
            '操作ヘッダーを制御するためにまず、全て停止


            mPause("video1")
            mPause("video2")
        Catch ex As Exception
            MessageBox.Show("AllStop" & vbNewLine & ex.Message)
        End Try
    End Sub

    ' ******************************************************************
    '   早送り巻き戻し
    ' ******************************************************************

    Private Sub tsbFF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFF1.Click, tsbFF2.Click, tsbFFAll.Click
        ' Pauses the target clip and puts its scroll bar back to 0 without seeking the player; the
        ' next Play passes that bar value to mPlay. The flag is cleared first because Timer1_Tick
        ' would otherwise copy the paused position back into the bar on its next tick.
        Dim targetAlias As String
        Dim targetHsb As HScrollBar
        Try
            targetAlias = ""
            targetHsb = Nothing

            Select Case sender.tag
                Case 1
                    targetAlias = "video1"
                    targetHsb = HScrollBar1
                    l_blnMovie1 = False
                Case 2
                    targetAlias = "video2"
                    targetHsb = HScrollBar2
                    l_blnMovie2 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
            End Select

            If sender.tag = 5 Then
                AllPause()
                HScrollBar1.Value = 0
                HScrollBar2.Value = 0
            Else
                mPause(targetAlias)
                targetHsb.Value = 0
            End If
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbFF" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region



#Region "再生（ポーズから）"

    ''' <summary>
    ''' For one pane the button toggles. The clip is paused either way, and playback restarts only
    ''' when the flag was clear, from the position held in its scroll bar. Example: bar 1 at 15000
    ''' with l_blnMovie1 False sets the flag and hands 15000 to mPlay; a second click clears the
    ''' flag and leaves the clip paused. The both-panes button never toggles and always starts both
    ''' clips from their bars.
    ''' </summary>
    Private Sub tsbPlay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPlay1.Click, tsbPlay2.Click, tsbPlayAll.Click

        Dim targetAlias As String
        Dim targetHsb As HScrollBar
        Try
            targetAlias = ""
            targetHsb = Nothing

            Select Case sender.tag
                Case 1
                    targetAlias = "video1"
                    targetHsb = HScrollBar1
                    mPause(targetAlias)
                    If l_blnMovie1 = True Then
                        l_blnMovie1 = False
                    Else
                        l_blnMovie1 = True
                        mVolume(targetAlias, hsbVolume.Value)
                        mPlay(targetAlias, targetHsb.Value, "")
                    End If
                Case 2
                    targetAlias = "video2"
                    targetHsb = HScrollBar2
                    mPause(targetAlias)
                    If l_blnMovie2 = True Then
                        l_blnMovie2 = False
                    Else
                        l_blnMovie2 = True
                        mVolume(targetAlias, hsbVolume.Value)
                        mPlay(targetAlias, targetHsb.Value, "")
                    End If
                Case 5
                    l_blnMovie1 = True
                    l_blnMovie2 = True
                    AllPause()
                    mVolume("video1", hsbVolume.Value)
                    mVolume("video2", hsbVolume.Value)
                    mPlay("video1", HScrollBar1.Value, "")
                    mPlay("video2", HScrollBar2.Value, "")
            End Select

            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbFF" & vbNewLine & ex.Message)
        End Try
    End Sub

#End Region

#Region "一時停止"

    ''' <summary>
    ''' Clears the flag and pauses; the scroll bar keeps its last polled value, so a later Play
    ''' resumes from there. With both flags clear, TimerSet leaves Timer1 as it was.
    ''' </summary>
    Private Sub tsbPause1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPause1.Click, tsbPause2.Click, tsbPauseAll.Click
        Dim targetAlias As String
        Try
            targetAlias = ""


            Select Case sender.tag
                Case 1
                    targetAlias = "video1"
                    l_blnMovie1 = False
                Case 2
                    targetAlias = "video2"
                    l_blnMovie2 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
            End Select

            If sender.tag = 5 Then
                AllPause()
            Else
                mPause(targetAlias)
            End If
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbPause" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

#Region "コマ戻し"

    ''' <summary>
    ''' Does the same as tsbFF1_Click: pause, clear the flag and set the bar to 0 without a seek.
    ''' </summary>
    Private Sub tsbREW1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbREW1.Click, tsbREW2.Click, tsbREWAll.Click
        Dim targetAlias As String
        Dim targetHsb As HScrollBar
        Try
            targetAlias = ""
            targetHsb = Nothing

            Select Case sender.tag
                Case 1
                    targetAlias = "video1"
                    l_blnMovie1 = False
                    targetHsb = HScrollBar1
                Case 2
                    targetAlias = "video2"
                    l_blnMovie2 = False
                    targetHsb = HScrollBar2
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
            End Select

            If sender.tag = 5 Then
                AllPause()
                HScrollBar1.Value = 0
                HScrollBar2.Value = 0
            Else
                mPause(targetAlias)
                targetHsb.Value = 0
            End If
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbREW1_Click" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

#Region "Seek"
    ''' <summary>
    ''' Seek step for the left pane in milliseconds, typed as Object. The setter converts to Long,
    ''' so a value that cannot convert throws InvalidCastException.
    ''' </summary>
    Public Property Seek1() As Object
        Get
            Return l_lngSeek1
        End Get
        Set(ByVal Seek As Object)
            l_lngSeek1 = Seek

        End Set
    End Property

    ''' <summary>
    ''' Same as Seek1, for the right pane and l_lngSeek2.
    ''' </summary>
    Public Property Seek2() As Object
        Get
            Return l_lngSeek2
        End Get
        Set(ByVal Seek As Object)
            l_lngSeek2 = Seek

        End Set
    End Property
#End Region

#Region "巻戻し・早送り"

    ''' <summary>
    ''' Steps the target pane back by its seek step and leaves it paused. Example: with l_lngSeek1 =
    ''' 5000 and bar 1 at 12000, the bar and the player both go to 7000.
    ''' </summary>
    Private Sub tsbBe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBe1.Click, tsbBe2.Click, tsbBeAll.Click

        Try

            Select Case sender.tag
                Case 1
                    l_blnMovie1 = False

                Case 2
                    l_blnMovie2 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
            End Select

            ' sender.tag is passed straight through as intMode, so the button Tags double as
            ' SeekSeek modes.
            SeekSeek(sender.tag, "-")
            TimerSet()

        Catch ex As Exception
            MessageBox.Show("tsbBe1_Click" & vbNewLine & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Steps forward by the seek step. Near the end the bar stops at Maximum, the clip length, and
    ''' the clip stays paused.
    ''' </summary>
    Private Sub tsbAf1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAf1.Click, tsbAf2.Click, tsbAfAll.Click

        Try


            Select Case sender.tag
                Case 1
                    l_blnMovie1 = False

                Case 2
                    l_blnMovie2 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
            End Select

            SeekSeek(sender.tag, "+")
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves one or both scroll bars by the signed seek step, then pauses the matching alias, seeks
    ''' it to the bar's new value and updates the position label. Any strPM other than "-" or "+"
    ''' gives a step of 0, which HScrollBar1_Scroll and tsbStop1_Click use to push the bar's current
    ''' value to the player. intMode takes the same 1, 2 and 5 as the button Tags.
    ''' </summary>
    Public Sub SeekSeek(ByVal intMode As Integer, ByVal strPM As String)
        Dim targetAlias As String = ""
        Dim targetHsb As HScrollBar = Nothing
        Dim targetLabel As ToolStripLabel = Nothing
        Dim targetStep1 As Long
        Dim targetStep2 As Long

        Try
            If strPM = "-" Then
                targetStep1 = l_lngSeek1 * -1
                targetStep2 = l_lngSeek2 * -1
            ElseIf strPM = "+" Then
                targetStep1 = l_lngSeek1
                targetStep2 = l_lngSeek2
            Else
                targetStep1 = 0
                targetStep2 = 0
            End If

            ' A result outside Minimum..Maximum stops at that end. For example, a bar at 500 ms
            ' stepped back by 1000 ms goes to 0, and with tag 5 each bar stops at its own end.
            Select Case intMode
                Case 1
                    targetAlias = "video1"
                    HScrollBar1.Value = Math.Min(Math.Max(HScrollBar1.Value + targetStep1, HScrollBar1.Minimum), HScrollBar1.Maximum)
                    targetHsb = HScrollBar1
                    targetLabel = tslPosition1
                Case 2
                    targetAlias = "video2"
                    HScrollBar2.Value = Math.Min(Math.Max(HScrollBar2.Value + targetStep2, HScrollBar2.Minimum), HScrollBar2.Maximum)
                    targetHsb = HScrollBar2
                    targetLabel = tslPosition2
                Case 5 'ViewAll
                    HScrollBar1.Value = Math.Min(Math.Max(HScrollBar1.Value + targetStep1, HScrollBar1.Minimum), HScrollBar1.Maximum)
                    HScrollBar2.Value = Math.Min(Math.Max(HScrollBar2.Value + targetStep2, HScrollBar2.Minimum), HScrollBar2.Maximum)
            End Select

            If intMode = 5 Then
                ' With both panes, both clips are paused even if only one was playing.
                AllPause()
                tslPosition1.Text = basMCIplay.TimeConvert(HScrollBar1.Value)
                tslPosition2.Text = basMCIplay.TimeConvert(HScrollBar2.Value)
                mSeek(HScrollBar1.Value, "video1")
                mSeek(HScrollBar2.Value, "video2")
            Else
                ' For a single pane the other alias keeps its state untouched.
                mPause(targetAlias)
                targetLabel.Text = basMCIplay.TimeConvert(targetHsb.Value)
                mSeek(targetHsb.Value, targetAlias)
            End If
        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

#Region "シークバー"

    ' ******************************************************************
    '   シークバー
    ' ******************************************************************

    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As _
    System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll, HScrollBar2.Scroll

        ' Runs for each Scroll event while the user drags, so every step pauses the clip and seeks
        ' it to the bar's value. Nothing here restarts playback afterwards.
        Try

            Select Case sender.tag
                Case 1
                    l_blnMovie1 = False
                Case 2
                    l_blnMovie2 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
            End Select

            SeekSeek(sender.tag, "0")
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("HScrollBar1_Scroll" & vbNewLine & ex.Message)
        End Try
    End Sub
#End Region

#Region "設定ダイアログ"

    Private Sub tsbSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSetting.Click
        frmSetting.ShowDialog()
    End Sub

#End Region

#Region "TimerSet"

    ''' <summary>
    ''' Only ever enables Timer1; no path in this file disables it, and Timer1_Tick copes with both
    ''' flags being clear by only refreshing icons and labels.
    ''' </summary>
    Private Sub TimerSet()
        If l_blnMovie1 = True Or l_blnMovie2 = True Then
            'ビデオが再生中であれば
            '再生されているのであれば…Timer有効
            Timer1.Enabled = True
        Else
            '停止や終端かもしれないので…Timerは停止させておく
        End If
    End Sub

#End Region

#Region "Timer1_Tick"

    ''' <summary>
    ''' Polls each alias whose flag is set, copies the player's position into its scroll bar and
    ''' shows the pause icon on its play button; the end test and repeat come after. The position
    ''' labels and the clock in the status bar, taken from VB's TimeString, refresh on every tick
    ''' whether or not anything plays.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim lngLength As Long = 0

        If l_blnMovie1 = True Then
            '長さ
            lngLength = mGetLengthNum("video1")
            'Timeバー値設定
            HScrollBar1.Value = mGetPositionNum("video1")
            tsbPlay1.Image = Me.ImageList1.Images("pause")
            '終端までいったら
            If HScrollBar1.Value = lngLength Then
                '繰り返しフラグが有効なら…
                If l_blnMovie1_Rep = True Then
                    ' A restart happens only when the position read back equals the length
                    ' exactly. A finished clip without repeat is marked as not playing, with its
                    ' bar back at 0.
                    mPlay("video1", 0, "")
                Else
                    l_blnMovie1 = False
                    HScrollBar1.Value = 0
                    tsbPlay1.Image = Me.ImageList1.Images("Forward")
                End If
            End If
        Else
            tsbPlay1.Image = Me.ImageList1.Images("Forward")
        End If

        ' The same steps for video2, with its own flag, bar, play icon and repeat flag.
        If l_blnMovie2 = True Then
            '長さ
            lngLength = mGetLengthNum("video2")
            'Timeバー値設定
            HScrollBar2.Value = mGetPositionNum("video2")
            tsbPlay2.Image = Me.ImageList1.Images("pause")
            '終端までいったら
            If HScrollBar2.Value = lngLength Then
                '繰り返しフラグが有効なら…
                If l_blnMovie2_Rep = True Then
                    ' With repeat on, the flag stays set, so the next tick keeps polling the
                    ' restarted clip.
                    mPlay("video2", 0, "")
                Else
                    l_blnMovie2 = False
                    HScrollBar2.Value = 0
                    tsbPlay2.Image = Me.ImageList1.Images("Forward")
                End If
            End If
        Else
            tsbPlay2.Image = Me.ImageList1.Images("Forward")
        End If
        tslPosition1.Text = basMCIplay.TimeConvert(HScrollBar1.Value)
        tslPosition2.Text = basMCIplay.TimeConvert(HScrollBar2.Value)
        tssLabel2.Text = TimeString
    End Sub
#End Region

#Region "停止"

    ''' <summary>
    ''' Stops the clip, clears its flag and sets its bar to 0. SeekSeek with a zero step then seeks
    ''' the player to that 0 and resets the position label, so the stopped clip is cued at its
    ''' start. The bar must be reset before SeekSeek, which reads it.
    ''' </summary>
    Private Sub tsbStop1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStop1.Click, tsbStop2.Click, tsbStopAll.Click
        Dim targetAlias As String
        Dim targetHsb As HScrollBar

        Try
            targetAlias = ""
            targetHsb = Nothing


            Select Case sender.tag
                Case 1
                    targetAlias = "video1"
                    l_blnMovie1 = False
                    targetHsb = HScrollBar1
                Case 2
                    targetAlias = "video2"
                    l_blnMovie2 = False
                    targetHsb = HScrollBar2
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
            End Select

            If sender.tag = 5 Then
                AllStop()
                HScrollBar1.Value = 0
                HScrollBar2.Value = 0
            Else
                mStop(targetAlias)
                targetHsb.Value = 0
            End If
            SeekSeek(sender.tag, "0")

            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbStop1_Click" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

#Region "ヘルプ情報表示"

    Private Sub バージョン情報VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報VToolStripMenuItem.Click
        Try

            'ヘルプ＆バージョン情報フォームの表示
            frmVersion.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("バージョン情報" & vbNewLine & ex.Message)
        End Try

    End Sub

#End Region

    Private Sub frmMovie2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

    End Sub

    ''' <summary>
    ''' Tracks the pointer only over the form's own surface; drops are hit-tested from the drop
    ''' point instead.
    ''' </summary>
    Private Sub frmMovie2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        '※マウス位置はクライアント座標
        l_lngX = e.X
        l_lngY = e.Y
    End Sub

    '移動中のフォームタイトルへの座標表示機能など
    Private Sub frmMovie2_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Uses the same title formula as frmMovie2_Load, so the coordinates in the title follow the
        ' window while it moves.
        l_pntScreenPoint = Me.PointToScreen(l_pntClientPoint)

        'フォームのクライアント
        Me.Text = "Mview41 " & l_pntScreenPoint.X & "," & l_pntScreenPoint.Y + MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height + ToolStrip5.Height

    End Sub

    Private Sub ストロボ写真作成SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ストロボ写真作成SToolStripMenuItem.Click
        frmFlash.Show()
    End Sub

    ''' <summary>
    ''' Reacts only in free-size mode: index 0 is a fixed mode, -1 means nothing is selected, and
    ''' the code check picks out the free-size item. Fixed modes resize the form inside
    ''' ResizeEvents, which raises Resize, but that pass does nothing here.
    ''' </summary>
    Private Sub frmMovie2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If tscBox5.SelectedIndex > 0 Then
                If CType(tscBox5.SelectedItem, ComboItem).strCode = "99" Then
                    Me.ResizeEvents(CType(tscBox5.SelectedItem, ComboItem).strCode)
                End If

            End If


        Catch ex As System.Exception
            MessageBox.Show("frmMovie2_Resize" & vbNewLine & ex.Message)
        End Try

    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    ''' <summary>
    ''' The open menu items reuse the toolbar handlers through PerformClick, so the button's Tag
    ''' chooses the pane.
    ''' </summary>
    Private Sub 左ウィンドウで開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左ウィンドウで開くToolStripMenuItem.Click
        tsbFileOpen1.PerformClick()

    End Sub

    Private Sub 右ウィンドウで開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 右ウィンドウで開くToolStripMenuItem.Click
        tsbFileOpen2.PerformClick()

    End Sub

    Private Sub 左右のウィンドウで開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左右のウィンドウで開くToolStripMenuItem.Click
        tsbFileOpenAll.PerformClick()

    End Sub


    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Applies the volume bar to both aliases at once; the open and play paths also reapply it
    ''' before starting a clip.
    ''' </summary>
    Private Sub hsbVolume_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsbVolume.Scroll
        '↓MCIのビデオ側に変更を齎す
        basMCIplay.mVolume("video1", hsbVolume.Value)
        basMCIplay.mVolume("video2", hsbVolume.Value)
    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Toggles the repeat flag and its icon. Timer1_Tick reads the flag only when the clip reaches
    ''' its end, so a change takes effect at the next end.
    ''' </summary>
    Private Sub tsbRepetition1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRepetition1.Click
        If l_blnMovie1_Rep = True Then
            l_blnMovie1_Rep = False         '繰り返し設定は「無効」
            tsbRepetition1.Image = Me.ImageList1.Images("Repeat_01")
        Else
            l_blnMovie1_Rep = True          '繰り返し設定は「有効」
            tsbRepetition1.Image = Me.ImageList1.Images("Repeat")
        End If
    End Sub

    Private Sub tsbRepetition2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRepetition2.Click
        If l_blnMovie2_Rep = True Then
            l_blnMovie2_Rep = False         '繰り返し設定は「無効」
            tsbRepetition2.Image = Me.ImageList1.Images("Repeat_01")
        Else
            l_blnMovie2_Rep = True          '繰り返し設定は「有効」
            tsbRepetition2.Image = Me.ImageList1.Images("Repeat")
        End If
    End Sub

    Private Sub tsbBookm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBookm1.Click

    End Sub

End Class
