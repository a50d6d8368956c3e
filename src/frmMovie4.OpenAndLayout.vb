' Drives four MCI video aliases, video1 to video4, shown in a two-by-two grid of picture boxes on
' this form. The open and FF handlers read the sender's Tag to choose what to act on. Tags 1 to 4
' pick one alias with its scroll bar, labels and picture box, and tag 5 acts on all four. Opening
' a file stops and closes the alias, binds it to a picture box window, sets millisecond time
' format, loads the length into the scroll bar, applies the shared volume and plays it. The resize
' routines set the shared l_lngViewWidth and l_lngViewHeight, which later opens use as the
' destination size. The AllStop, AllClose, AllPause and AllPlay helpers apply one action to every
' alias in turn.
Partial Public Class frmMovie4
    Inherits System.Windows.Forms.Form

    'ファイルを開く
    Private Sub tsbFileOpen1_Click(sender As Object, e As EventArgs) Handles tsbFileOpen1.Click, tsbFileOpen2.Click, tsbFileOpen3.Click, tsbFileOpen4.Click, tsbFileOpenAll.Click
        Dim strVideo As String
        Dim lngLength As Long           '動画の長さ
        Dim tslLength As System.Windows.Forms.ToolStripLabel
        Dim tslName As System.Windows.Forms.ToolStripLabel
        Dim hsbCurrent As System.Windows.Forms.HScrollBar
        Dim picCurrent As System.Windows.Forms.PictureBox
        Dim strFilename As String               'ファイル名
        Dim strName As String

        Try

            ' These are reset so that a Tag outside 1 to 5 leaves strVideo empty and the controls
            ' Nothing. The Case Else path then fails on hsbCurrent and ends in the message box
            ' below.
            strVideo = ""
            tslLength = Nothing
            tslName = Nothing
            hsbCurrent = Nothing
            picCurrent = Nothing

            ' Cancelling the dialog returns before any flag, alias or control is touched.
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            'タグによる変数切り替え
            Select Case sender.tag
                ' Each tag sets its movie flag True before the file is opened, and tag 5 sets all
                ' four.
                Case 1
                    strVideo = "video1"
                    tslLength = tslLength1
                    hsbCurrent = HScrollBar1
                    l_blnMovie1 = True
                    tslName = tslName1
                    picCurrent = PictureBox1
                Case 2
                    strVideo = "video2"
                    tslLength = tslLength2
                    hsbCurrent = HScrollBar2
                    l_blnMovie2 = True
                    tslName = tslName2
                    picCurrent = PictureBox2
                Case 3
                    strVideo = "video3"
                    tslLength = tslLength3
                    hsbCurrent = HScrollBar3
                    l_blnMovie3 = True
                    tslName = tslName3
                    picCurrent = PictureBox3
                Case 4
                    strVideo = "video4"
                    tslLength = tslLength4
                    hsbCurrent = HScrollBar4
                    l_blnMovie4 = True
                    tslName = tslName4
                    picCurrent = PictureBox4
                Case 5
                    l_blnMovie1 = True
                    l_blnMovie2 = True
                    l_blnMovie3 = True
                    l_blnMovie4 = True
            End Select


            ' One chosen path serves every slot; with tag 5 the same file is opened under all four
            ' aliases.
            strFilename = OpenFileDialog1.FileName
            strName = System.IO.Path.GetFileName(strFilename)

            Select Case sender.tag
                Case 5  'Video All 
                    '再生前にstopする
                    AllStop()
                    ' Every alias is stopped and then closed before MovieFileOpen opens the names
                    ' video1 to video4 again.
                    AllClose()

                    'PCIの表示位置をセットする
                    MovieFileOpen(strFilename, "video1", PictureBox1)
                    MovieFileOpen(strFilename, "video2", PictureBox2)
                    MovieFileOpen(strFilename, "video3", PictureBox3)
                    MovieFileOpen(strFilename, "video4", PictureBox4)

                    ' Destination 0 0 is relative to each alias's own picture box window, so each
                    ' video fills its box at the current view size. After mode 3 this is "at 0 0
                    ' 320 240".
                    mSendString("put video1 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
                    mSendString("put video2 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
                    mSendString("put video3 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
                    mSendString("put video4 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)


                    ' The time format is set to milliseconds before the length is read, so
                    ' mGetLengthNum's value, the length labels and the scroll bar Maximum are all
                    ' in milliseconds.
                    mSendString("set video1 time format milliseconds")
                    mSendString("set video2 time format milliseconds")
                    mSendString("set video3 time format milliseconds")
                    mSendString("set video4 time format milliseconds")

                    l_lngLength1 = mGetLengthNum("video1")
                    l_lngLength2 = mGetLengthNum("video2")
                    l_lngLength3 = mGetLengthNum("video3")
                    l_lngLength4 = mGetLengthNum("video4")

                    tslLength1.Text = TimeConvert(l_lngLength1)
                    tslLength2.Text = TimeConvert(l_lngLength2)
                    tslLength3.Text = TimeConvert(l_lngLength3)
                    tslLength4.Text = TimeConvert(l_lngLength4)

                    HScrollBar1.Minimum = 0
                    HScrollBar2.Minimum = 0
                    HScrollBar3.Minimum = 0
                    HScrollBar4.Minimum = 0

                    ' A scroll bar position is a millisecond offset into the video; a 90500 ms
                    ' file gives Maximum 90500.
                    HScrollBar1.Maximum = l_lngLength1
                    HScrollBar2.Maximum = l_lngLength2
                    HScrollBar3.Maximum = l_lngLength3
                    HScrollBar4.Maximum = l_lngLength4

                    ' Only files longer than one second get 1000 ms steps. Shorter ones keep
                    ' whatever step values the scroll bar already had.
                    If l_lngLength1 > 1000 Then
                        HScrollBar1.LargeChange = 1000
                        HScrollBar1.SmallChange = 1000
                    End If
                    If l_lngLength2 > 1000 Then
                        HScrollBar2.LargeChange = 1000
                        HScrollBar2.SmallChange = 1000
                    End If
                    If l_lngLength3 > 1000 Then
                        HScrollBar3.LargeChange = 1000
                        HScrollBar3.SmallChange = 1000
                    End If
                    If l_lngLength4 > 1000 Then
                        HScrollBar4.LargeChange = 1000
                        HScrollBar4.SmallChange = 1000
                    End If

                    'ボリュームの設定
                    mVolume("video1", hsbVolume.Value)
                    mVolume("video2", hsbVolume.Value)
                    mVolume("video3", hsbVolume.Value)
                    mVolume("video4", hsbVolume.Value)

                    ' Playback starts only after destination, time format, length and volume are
                    ' set for every alias.
                    basMCIplay.mSendString("play video1")
                    basMCIplay.mSendString("play video2")
                    basMCIplay.mSendString("play video3")
                    basMCIplay.mSendString("play video4")
                    'ビデオのファイル名の表示
                    tslName1.Text = strName
                    tslName2.Text = strName
                    tslName3.Text = strName
                    tslName4.Text = strName


                Case Else

                    '既存のデータをストップする
                    mStop(strVideo)
                    ' Only the chosen alias is stopped and closed, so the other three keep their
                    ' current state.
                    mClose(strVideo)

                    'PCIの表示位置をセットする
                    MovieFileOpen(strFilename, strVideo, picCurrent)

                    ' This is the same destination rule as the all-video path, applied to one
                    ' alias.
                    mSendString("put " & strVideo & " destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)

                    '時間単位をミリ秒に設定する
                    mSendString("set " & strVideo & " time format milliseconds")
                    'データのサイズを代入する
                    lngLength = mGetLengthNum(strVideo)
                    ' In this path the length goes only to a local; the l_lngLength fields are
                    ' written only by the tag 5 path.
                    tslLength.Text = TimeConvert(lngLength)

                    hsbCurrent.Minimum = 0
                    hsbCurrent.Maximum = lngLength

                    If lngLength > 1000 Then
                        hsbCurrent.LargeChange = 1000
                        hsbCurrent.SmallChange = 1000
                    End If
                    'ボリュームの設定
                    mVolume(strVideo, hsbVolume.Value)
                    'ビデオplay
                    basMCIplay.mSendString("play " & strVideo)
                    'ビデオのファイル名の表示
                    tslName.Text = strName
            End Select

            ' Runs after either path, once the l_blnMovie flags have been updated.
            TimerSet()

        Catch ex As Exception

            MessageBox.Show("tsbFileOpen" & vbCrLf & ex.Message)

        End Try

    End Sub


    'Video File Open＋ Formに表示
    Private Function MovieFileOpen2(ByVal strFilename As String, ByVal strAlias As String) As String

        Dim strErr As String

        strErr = ""

        Try


            ' Binds the alias to the form's own window handle rather than to a picture box, so the
            ' video draws on the form itself.
            basMCIplay.mOpen(strFilename, strAlias)

            basMCIplay.mSendString("window " & strAlias & " handle " & Me.Handle.ToString)

        Catch ex As Exception

            MessageBox.Show("MovieFileOpen2" & vbCrLf & ex.Message)

        End Try

        ' strErr keeps its initial value, so callers get the same result whether or not the open
        ' succeeded. Failures show up only through the message box.
        Return strErr

    End Function

    'ムービーのオープン設定
    Private Function MovieFileOpen(ByVal strFilename As String, ByVal strAlias As String, ByVal picPicture As System.Windows.Forms.PictureBox) As String

        Dim strErr As String

        strErr = ""

        Try

            ' Opens the file under the alias, then the window command sends that alias's video
            ' output into the given picture box. An exception in either step is shown and not
            ' rethrown.
            basMCIplay.mOpen(strFilename, strAlias)

            mSendString("window " & strAlias & " handle " & picPicture.Handle.ToString)

        Catch ex As Exception

            MessageBox.Show("MovieFileOpen" & vbCrLf & ex.Message)

        End Try

        Return strErr

    End Function


    'PIcture Box と Internal Windowをリサイズする
    Public Sub ResizeEvents2(ByVal strMode As String)
        Dim lngLeft As Long
        Dim lngTop As Long

        Try


            ' strMode is a String compared with numeric cases, so VB converts it. A value outside
            ' 0 to 5 leaves the view size unchanged, and a non-numeric one throws into the catch.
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
            End Select


            'Video1の開始位置の変更
            lngTop = l_lngViewTop
            ' The four destinations tile a 2x2 grid offset by l_lngViewTop. In mode 2 (320x180)
            ' video2 starts at x 320, video3 at y l_lngViewTop+180, and video4 at both offsets.
            lngLeft = 0
            'Windowの大きさをかえる
            mSendString("put video1 destination  at " & lngLeft & " " & lngTop & " " & l_lngViewWidth & " " & l_lngViewHeight)

            'Video2の開始位置の変更
            lngTop = l_lngViewTop
            lngLeft = l_lngViewWidth
            'Windowの大きさをかえる
            mSendString("put video2 destination  at " & lngLeft & " " & lngTop & " " & l_lngViewWidth & " " & l_lngViewHeight)

            'Video3の開始位置の変更
            lngTop = l_lngViewTop + l_lngViewHeight
            lngLeft = 0
            'Windowの大きさをかえる
            mSendString("put video3 destination  at " & lngLeft & " " & lngTop & " " & l_lngViewWidth & " " & l_lngViewHeight)

            'Video4の開始位置の変更
            lngTop = l_lngViewTop + l_lngViewHeight
            lngLeft = l_lngViewWidth
            'Windowの大きさをかえる
            mSendString("put video4 destination  at " & lngLeft & " " & lngTop & " " & l_lngViewWidth & " " & l_lngViewHeight)

            'Formの大きさを設定する
            l_lngViewTop = MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height + ToolStrip3.Height + ToolStrip4.Height + ToolStrip5.Height
            ' The client area is two views wide and two views tall, plus the bars. Mode 3 gives
            ' width 640 and height l_lngViewTop + 480 + the status strip.
            Me.ClientSize = New Size(l_lngViewWidth * 2, l_lngViewTop + l_lngViewHeight * 2 + StatusStrip1.Height)

        Catch ex As Exception

            MessageBox.Show("ResizeEvents" & vbCrLf & ex.Message)

        End Try

    End Sub

    'PIcture Box と Internal Windowをリサイズする
    Public Sub ResizeEvents(ByVal strMode As String)

        Try


            ' Only PictureBox1 is sized here, and the other three copy its size afterwards. An
            ' unmatched code leaves every size and view field as it was.
            Select Case strMode
                Case "0"
                    '240x136
                    PictureBox1.Size = New Size(240, 136)
                    l_lngViewWidth = 240
                    l_lngViewHeight = 136
                Case "1"
                    '240x180
                    PictureBox1.Size = New Size(240, 180)
                    l_lngViewWidth = 240
                    l_lngViewHeight = 180
                Case "2"
                    '320x180
                    PictureBox1.Size = New Size(320, 180)
                    l_lngViewWidth = 320
                    l_lngViewHeight = 180
                Case "3"
                    '320x240
                    PictureBox1.Size = New Size(320, 240)
                    l_lngViewWidth = 320
                    l_lngViewHeight = 240
                Case "4"
                    '480x272
                    PictureBox1.Size = New Size(480, 272)
                    l_lngViewWidth = 480
                    l_lngViewHeight = 272
                Case "5"
                    '480x320
                    PictureBox1.Size = New Size(480, 320)
                    l_lngViewWidth = 480
                    l_lngViewHeight = 320
                Case "6"
                    '800x600
                    PictureBox1.Size = New Size(800, 600)
                    l_lngViewWidth = 800
                    l_lngViewHeight = 600
                Case "99"
                    '画面全体
                    PictureBox1.Size = New System.Drawing.Size(Me.ClientRectangle.Width / 2, (Me.ClientRectangle.Height - ToolStrip1.Height * 5 - MenuStrip1.Height - StatusStrip1.Height) / 2)
                    l_lngViewWidth = PictureBox1.Size.Width
                    l_lngViewHeight = PictureBox1.Size.Height

            End Select


            ' For code 99 the form is not resized, because the boxes were derived from it. Other
            ' codes set the client area to two boxes each way plus the bars; code 6 gives width
            ' 1600.
            If strMode = "99" Then
                '全画面表示の場合=====================
            Else
                Me.ClientSize = New Size(l_lngViewWidth * 2, l_lngViewHeight * 2 + StatusStrip1.Height + MenuStrip1.Height + ToolStrip1.Height * 5)

                'Picture Box１の外形をみて
            End If
            PictureBox2.Size = PictureBox1.Size
            PictureBox3.Size = PictureBox1.Size
            PictureBox4.Size = PictureBox1.Size

            Dim strCommand As String
            'Windowの大きさをかえる
            strCommand = "put video1 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            ' PictureBox1's size is used for all four aliases because every box was just given
            ' that same size.
            mciSendString(strCommand, 1, 0, 1)
            strCommand = "put video2 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            mciSendString(strCommand, 1, 0, 1)
            strCommand = "put video3 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            mciSendString(strCommand, 1, 0, 1)
            strCommand = "put video4 destination  at 0 0 " & PictureBox1.Width & " " & PictureBox1.Height
            mciSendString(strCommand, 1, 0, 1)
            'Picture Boxの位置をかえる
            PictureBox1.Left = 0
            ' The boxes form a 2x2 grid below the menu and five tool-strip heights. Box 2 sits
            ' right of box 1, box 3 below it, and box 4 diagonally.
            PictureBox1.Top = ToolStrip1.Height * 5 + MenuStrip1.Height

            PictureBox2.Left = PictureBox1.Width

            PictureBox2.Top = PictureBox1.Top

            PictureBox3.Left = 0
            PictureBox3.Top = PictureBox1.Height + PictureBox1.Top

            PictureBox4.Left = PictureBox1.Width
            PictureBox4.Top = PictureBox1.Height + PictureBox1.Top

        Catch ex As Exception

            MessageBox.Show("ResizeEvents" & vbCrLf & ex.Message)

        End Try

    End Sub

    'ウィンドウサイズ変更
    Private Sub tscBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tscBox5.SelectedIndexChanged

        Try

            ' The selected ComboItem's strCode is passed as the mode string. No selection, or an
            ' item that is not a ComboItem, throws and is reported in the message box.
            ResizeEvents(CType(tscBox5.SelectedItem, ComboItem).strCode)

        Catch ex As Exception

            MessageBox.Show("tscBox5_SelectedIndexChanged" & vbCrLf & ex.Message)

        End Try

    End Sub


    Private Sub tscBox5_Click(sender As Object, e As EventArgs) Handles tscBox5.Click

    End Sub

    'Video close
    Private Sub AllClose()


        Try


            ' The aliases are closed in order, and an exception skips the remaining ones and shows
            ' one message box.
            basMCIplay.mClose("video1")
            basMCIplay.mClose("video2")
            basMCIplay.mClose("video3")
            basMCIplay.mClose("video4")


        Catch ex As Exception

            MessageBox.Show("AllClose" & vbCrLf & ex.Message)

        End Try

    End Sub


    'Video stop
    Private Sub AllStop()


        Try


            'ビデオの停止
            basMCIplay.mStop("video1")
            basMCIplay.mStop("video2")
            basMCIplay.mStop("video3")
            basMCIplay.mStop("video4")


        Catch ex As Exception

            MessageBox.Show("AllStop" & vbCrLf & ex.Message)

        End Try

    End Sub

    'AllPause
    Private Sub AllPause()


        Try


            'ビデオの一時停止
            basMCIplay.mPause("video1")

            basMCIplay.mPause("video2")

            basMCIplay.mPause("video3")

            basMCIplay.mPause("video4")

        Catch ex As Exception

            MessageBox.Show("AllStop" & vbCrLf & ex.Message)

        End Try

    End Sub

    Private Sub AllPlay()

        ' Each alias is passed its own scroll bar's Value, a millisecond position, so the four
        ' positions stay independent of each other.
        Try
            'ビデオの再生

            basMCIplay.mPlay("video1", HScrollBar1.Value, "")


            basMCIplay.mPlay("video2", HScrollBar2.Value, "")

            basMCIplay.mPlay("video3", HScrollBar3.Value, "")

            basMCIplay.mPlay("video4", HScrollBar4.Value, "")


        Catch ex As Exception

            MessageBox.Show("AllPlay" & vbCrLf & ex.Message)

        End Try

    End Sub

    'FF　ボタン
    Private Sub tsbFF1_Click(sender As Object, e As EventArgs) Handles tsbFF1.Click, tsbFF2.Click, tsbFF3.Click, tsbFF4.Click, tsbFFAll.Click
        Dim strVideo As String
        Dim hsbCurrent As System.Windows.Forms.HScrollBar

        Try

            ' Tags pick one alias and scroll bar as in the open handler, but here each chosen
            ' movie flag is cleared instead of set.
            strVideo = ""
            hsbCurrent = Nothing

            Select Case sender.tag
                Case 1
                    strVideo = "video1"
                    hsbCurrent = HScrollBar1
                    l_blnMovie1 = False
                Case 2
                    strVideo = "video2"
                    hsbCurrent = HScrollBar2
                    l_blnMovie2 = False
                Case 3
                    strVideo = "video3"
                    hsbCurrent = HScrollBar3
                    l_blnMovie3 = False
                Case 4
                    strVideo = "video4"
                    hsbCurrent = HScrollBar4
                    l_blnMovie4 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
                    l_blnMovie3 = False
                    l_blnMovie4 = False
            End Select

            ' Tag 5 pauses every alias and returns all four scroll bars to 0, while other tags
            ' pause and reset only the chosen one. A tag outside 1 to 5 reaches the Else branch
            ' with hsbCurrent Nothing and ends in the message box.
            If sender.tag = 5 Then
                AllPause()
                HScrollBar1.Value = 0
                HScrollBar2.Value = 0
                HScrollBar3.Value = 0
                HScrollBar4.Value = 0
            Else
                'ビデオの一時停止
                basMCIplay.mPause(strVideo)
                hsbCurrent.Value = 0
            End If

            ' Called only after the movie flags have been cleared and the positions reset.
            TimerSet()

        Catch ex As Exception

            MessageBox.Show("tsbFF" & vbCrLf & ex.Message)

        End Try

    End Sub

End Class
