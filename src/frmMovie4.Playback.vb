' Controls four video panes, called "video1" to "video4" when passed to basMCIplay and the mPlay,
' mPause and mStop helpers, from toolbar buttons whose Tag picks pane 1 to 4 or, with 5, all panes
' together. Each pane has a playing flag, l_blnMovie1 to l_blnMovie4, that the handlers set or
' clear, and TimerSet turns Timer1 on when any flag is True. Timer1_Tick then copies each playing
' clip's position into its scroll bar and position label, and handles the end of a clip through
' the repeat flags. The scroll bar value is each pane's shared position: rewind, stop, step and
' drag handlers change the bar first, and SeekSeek then seeks the clip to it, using step sizes
' that the Seek1 to Seek4 properties expose. The remaining handlers open dialogs, forward menu
' items to the open buttons, set one volume on all four clips and look for a version string on a
' web page.
Partial Public Class frmMovie4
    Inherits System.Windows.Forms.Form

#Region "四画面再生処理"
    ''' <summary>
    ''' Tags 1 to 4 make the button a play/pause toggle for one pane. For example, if pane 2 is
    ''' playing, one click pauses it and clears its flag. A second click sets the flag and calls
    ''' mPlay with the bar's current value, say 1500, so playback resumes from wherever the bar was
    ''' left, possibly moved by stepping or dragging in between.
    ''' </summary>
    Private Sub tsbPlay1_Click(sender As System.Object, e As System.EventArgs) Handles tsbPlay1.Click, tsbPlay2.Click, tsbPlay3.Click, tsbPlay4.Click, tsbPlayAll.Click
        Try
            Dim l_strMovie As String = ""
            Dim l_ScrollBar As HScrollBar = Nothing
            Select Case sender.tag
                Case 1
                    l_strMovie = "video1"
                    l_ScrollBar = HScrollBar1
                    '一旦停止する
                    mPause(l_strMovie)
                    ' The clip was already paused above, so the True branch only has to clear the
                    ' flag; leaving playback paused is what makes this branch act as pause.
                    If l_blnMovie1 = True Then
                        l_blnMovie1 = False
                    Else
                        l_blnMovie1 = True

                        '再生を行う。
                        mPlay(l_strMovie, l_ScrollBar.Value, "")
                    End If
                Case 2
                    l_strMovie = "video2"
                    l_ScrollBar = HScrollBar2
                    '一旦停止する
                    mPause(l_strMovie)
                    If l_blnMovie2 = True Then
                        l_blnMovie2 = False
                    Else
                        l_blnMovie2 = True

                        '再生を行う。
                        mPlay(l_strMovie, l_ScrollBar.Value, "")
                    End If
                Case 3
                    l_strMovie = "video3"
                    l_ScrollBar = HScrollBar3
                    '一旦停止する
                    mPause(l_strMovie)
                    If l_blnMovie3 = True Then
                        l_blnMovie3 = False
                    Else
                        l_blnMovie3 = True

                        '再生を行う。
                        mPlay(l_strMovie, l_ScrollBar.Value, "")
                    End If
                Case 4
                    l_strMovie = "video4"
                    l_ScrollBar = HScrollBar4
                    '一旦停止する
                    mPause(l_strMovie)
                    If l_blnMovie4 = True Then
                        l_blnMovie4 = False
                    Else
                        l_blnMovie4 = True

                        '再生を行う。
                        mPlay(l_strMovie, l_ScrollBar.Value, "")
                    End If
                ' Tag 5 does not toggle. It marks all four panes as playing and restarts every
                ' clip, pausing all first so that AllPlay starts from a known paused state.
                Case 5
                    l_blnMovie1 = True
                    l_blnMovie2 = True
                    l_blnMovie3 = True
                    l_blnMovie4 = True
                    AllPause()
                    AllPlay()
            End Select
            ' TimerSet only ever enables Timer1, and only when at least one flag is True. After a
            ' click that leaves every flag False, the timer keeps whatever state it already had.
            Call TimerSet() '微調整操作時はタイマーを起動して、ポジションバーを動かす。
        Catch ex As Exception
            MessageBox.Show("tsbFF" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The flag is cleared as well as the clip paused, so that the next Timer1_Tick stops writing
    ''' the clip position into the bar and shows the play image on that pane's button.
    ''' </summary>
    Private Sub tsbPause1_Click(sender As System.Object, e As System.EventArgs) Handles tsbPause1.Click, tsbPause2.Click, tsbPause3.Click, tsbPause4.Click, tsbPauseAll.Click
        Try
            Dim l_strMovie As String = ""
            Select Case sender.tag
                Case 1
                    l_strMovie = "video1"
                    l_blnMovie1 = False
                Case 2
                    l_strMovie = "video2"
                    l_blnMovie2 = False
                Case 3
                    l_strMovie = "video3"
                    l_blnMovie3 = False
                Case 4
                    l_strMovie = "video4"
                    l_blnMovie4 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
                    l_blnMovie3 = False
                    l_blnMovie4 = False
            End Select
            If sender.tag = 5 Then
                Call AllPause()
            Else
                mPause(l_strMovie)
            End If
            Call TimerSet() '微調整操作時はタイマーを起動して、ポジションバーを動かす。
        Catch ex As Exception
            MessageBox.Show("tsbPause" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rewind pauses the pane and moves its bar to 0, but does not seek the clip itself. The clip
    ''' moves back only on the next play, because mPlay is given the bar value, or the next seek.
    ''' The label follows on the next timer tick.
    ''' </summary>
    Private Sub tsbREW1_Click(sender As System.Object, e As System.EventArgs) Handles tsbREW1.Click, tsbREW2.Click, tsbREW3.Click, tsbREW4.Click, tsbREWAll.Click
        Try
            Dim l_strMovie As String = ""
            Dim l_ScrollBar As HScrollBar = Nothing
            Select Case sender.tag
                Case 1
                    l_strMovie = "video1"
                    l_blnMovie1 = False
                    l_ScrollBar = HScrollBar1
                Case 2
                    l_strMovie = "video2"
                    l_blnMovie2 = False
                    l_ScrollBar = HScrollBar2
                Case 3
                    l_strMovie = "video3"
                    l_blnMovie3 = False
                    l_ScrollBar = HScrollBar3
                Case 4
                    l_strMovie = "video4"
                    l_blnMovie4 = False
                    l_ScrollBar = HScrollBar4
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
                    l_blnMovie3 = False
                    l_blnMovie4 = False
            End Select
            If sender.tag = 5 Then
                Call AllPause()
                HScrollBar1.Value = 0
                HScrollBar2.Value = 0
                HScrollBar3.Value = 0
                HScrollBar4.Value = 0
            Else
                mPause(l_strMovie)
                ' Setting Value from code does not raise the Scroll event, so HScrollBar1_Scroll
                ' and its seek are not triggered here.
                l_ScrollBar.Value = 0
            End If


            Call TimerSet() '微調整操作時はタイマーを起動して、ポジションバーを動かす。
        Catch ex As Exception
            MessageBox.Show("tsbREW1_Click" & vbCrLf & ex.Message)
        End Try
    End Sub
#End Region

#Region "微調整"
    ''' <summary>
    ''' Steps back by each pane's step size. The flags are cleared first so that Timer1_Tick does
    ''' not overwrite the new bar value with the clip's playing position.
    ''' </summary>
    Private Sub tsbBe1_Click(sender As System.Object, e As System.EventArgs) Handles tsbBe1.Click, tsbBe2.Click, tsbBe3.Click, tsbBe4.Click, tsbBeAll.Click
        Try
            Select Case sender.tag
                Case 1
                    l_blnMovie1 = False
                Case 2
                    l_blnMovie2 = False
                Case 3
                    l_blnMovie3 = False
                Case 4
                    l_blnMovie4 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
                    l_blnMovie3 = False
                    l_blnMovie4 = False
            End Select
            Call SeekSeek(sender.tag, "-")
            Call TimerSet() '微調整操作時はタイマーを起動して、ポジションバーを動かす。
        Catch ex As Exception
            MessageBox.Show("tsbBe1_Click" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Steps forward by each pane's step size, with the same flag handling as the back-step handler
    ''' so that the timer leaves the stepped bar alone.
    ''' </summary>
    Private Sub tsbAf1_Click(sender As System.Object, e As System.EventArgs) Handles tsbAf1.Click, tsbAf2.Click, tsbAf3.Click, tsbAf4.Click, tsbAfAll.Click
        Try
            Select Case sender.tag
                Case 1
                    l_blnMovie1 = False
                Case 2
                    l_blnMovie2 = False
                Case 3
                    l_blnMovie3 = False
                Case 4
                    l_blnMovie4 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
                    l_blnMovie3 = False
                    l_blnMovie4 = False
            End Select
            Call SeekSeek(sender.tag, "+")
            Call TimerSet() '微調整操作時はタイマーを起動して、ポジションバーを動かす。
        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' intMode is a pane number, 1 to 4, or 5 for all panes. strPM "-" negates each step size, "+"
    ''' uses it as it is, and any other text gives a step of 0, which just re-seeks the clip to the
    ''' bar's current value. For example, with a step of 100, a bar at 50 and Minimum 0, "-" gives
    ''' -50, which is clamped to 0.
    ''' </summary>
    Public Sub SeekSeek(ByVal intMode As Integer, ByVal strPM As String)
        Try
            Dim l_strMovie As String = ""
            Dim l_ScrollBar As HScrollBar = Nothing
            Dim l_ToolStripLabel As ToolStripLabel = Nothing

            ' These are Long values, but the clamp below keeps each result between the bar's
            ' Minimum and Maximum, so narrowing it into the Integer Value property cannot
            ' overflow.
            Dim l_SeekTime1 As Long
            Dim l_SeekTime2 As Long
            Dim l_SeekTime3 As Long
            Dim l_SeekTime4 As Long
            If strPM = "-" Then
                l_SeekTime1 = l_lngSeek1 * -1
                l_SeekTime2 = l_lngSeek2 * -1
                l_SeekTime3 = l_lngSeek3 * -1
                l_SeekTime4 = l_lngSeek4 * -1
            ElseIf strPM = "+" Then
                l_SeekTime1 = l_lngSeek1
                l_SeekTime2 = l_lngSeek2
                l_SeekTime3 = l_lngSeek3
                l_SeekTime4 = l_lngSeek4
            Else
                l_SeekTime1 = 0
                l_SeekTime2 = 0
                l_SeekTime3 = 0
                l_SeekTime4 = 0
            End If

            Select Case intMode
                Case 1
                    l_strMovie = "video1"
                    ' The bar is moved before seeking because the label and the seek both read the
                    ' bar value. A step past either end stops at Minimum or Maximum, as in
                    ' frmMovie1.
                    HScrollBar1.Value = Math.Min(Math.Max(HScrollBar1.Value + l_SeekTime1, HScrollBar1.Minimum), HScrollBar1.Maximum)
                    l_ScrollBar = HScrollBar1
                    l_ToolStripLabel = tslPosition1
                Case 2
                    l_strMovie = "video2"
                    HScrollBar2.Value = Math.Min(Math.Max(HScrollBar2.Value + l_SeekTime2, HScrollBar2.Minimum), HScrollBar2.Maximum)
                    l_ScrollBar = HScrollBar2
                    l_ToolStripLabel = tslPosition2
                Case 3
                    l_strMovie = "video3"
                    HScrollBar3.Value = Math.Min(Math.Max(HScrollBar3.Value + l_SeekTime3, HScrollBar3.Minimum), HScrollBar3.Maximum)
                    l_ScrollBar = HScrollBar3
                    l_ToolStripLabel = tslPosition3
                Case 4
                    l_strMovie = "video4"
                    HScrollBar4.Value = Math.Min(Math.Max(HScrollBar4.Value + l_SeekTime4, HScrollBar4.Minimum), HScrollBar4.Maximum)
                    l_ScrollBar = HScrollBar4
                    l_ToolStripLabel = tslPosition4
                ' With 5, every bar moves by its own pane's step size, so the four panes can move
                ' by different amounts in one click.
                Case 5
                    HScrollBar1.Value = Math.Min(Math.Max(HScrollBar1.Value + l_SeekTime1, HScrollBar1.Minimum), HScrollBar1.Maximum)
                    HScrollBar2.Value = Math.Min(Math.Max(HScrollBar2.Value + l_SeekTime2, HScrollBar2.Minimum), HScrollBar2.Maximum)
                    HScrollBar3.Value = Math.Min(Math.Max(HScrollBar3.Value + l_SeekTime3, HScrollBar3.Minimum), HScrollBar3.Maximum)
                    HScrollBar4.Value = Math.Min(Math.Max(HScrollBar4.Value + l_SeekTime4, HScrollBar4.Minimum), HScrollBar4.Maximum)
            End Select
            ' The clip is paused before the seek in both branches, so the picture lands on the new
            ' position without playing on. Any intMode outside 1 to 5 leaves the label as Nothing,
            ' and the resulting exception goes to the message box below.
            If intMode = 5 Then
                Call AllPause()
                tslPosition1.Text = basMCIplay.TimeConvert(HScrollBar1.Value)
                tslPosition2.Text = basMCIplay.TimeConvert(HScrollBar2.Value)
                tslPosition3.Text = basMCIplay.TimeConvert(HScrollBar3.Value)
                tslPosition4.Text = basMCIplay.TimeConvert(HScrollBar4.Value)
                Call basMCIplay.mSeek(HScrollBar1.Value, "video1")
                Call basMCIplay.mSeek(HScrollBar2.Value, "video2")
                Call basMCIplay.mSeek(HScrollBar3.Value, "video3")
                Call basMCIplay.mSeek(HScrollBar4.Value, "video4")
            Else
                mPause(l_strMovie)
                l_ToolStripLabel.Text = basMCIplay.TimeConvert(l_ScrollBar.Value)
                Call basMCIplay.mSeek(l_ScrollBar.Value, l_strMovie)
            End If

        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" & vbCrLf & ex.Message)
        End Try
    End Sub
#End Region


#Region "スクロールバー操作"
    ''' <summary>
    ''' Handles only the four position bars, whose Tags 1 to 4 pick the pane. The event fires
    ''' repeatedly during a drag, and each firing pauses the pane and seeks its clip to the bar's
    ''' new value.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll, HScrollBar2.Scroll, HScrollBar3.Scroll, HScrollBar4.Scroll
        Try
            Select Case sender.tag
                Case 1
                    l_blnMovie1 = False
                Case 2
                    l_blnMovie2 = False
                Case 3
                    l_blnMovie3 = False
                Case 4
                    l_blnMovie4 = False
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
                    l_blnMovie3 = False
                    l_blnMovie4 = False
            End Select

            ' "0" is neither "+" nor "-", so SeekSeek applies no step and seeks the clip to the
            ' value the user dragged the bar to.
            Call SeekSeek(sender.tag, "0")
            Call TimerSet() '微調整操作時はタイマーを起動して、ポジションバーを動かす。
        Catch ex As Exception
            MessageBox.Show("HScrollBar1_Scroll" & vbCrLf & ex.Message)
        End Try
    End Sub

#End Region

#Region "設定画面表示"
    ''' <summary>
    ''' Opens the settings form's default instance modally; this handler does not return until that
    ''' dialog is closed.
    ''' </summary>
    Private Sub tsbSetting_Click(sender As System.Object, e As System.EventArgs) Handles tsbSetting.Click
        Call frmSetting.ShowDialog()
    End Sub
#End Region

#Region "タイマー・ストップデータ更新処理"
    ''' <summary>
    ''' Timer1 is never disabled here. Once it has started, the ticks go on after every flag is
    ''' False, and then only reset button images and labels.
    ''' </summary>
    Private Sub TimerSet()
        If l_blnMovie1 = True Or l_blnMovie2 = True Or l_blnMovie3 = True Or l_blnMovie4 = True Then
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each pane is checked only while its flag is True, so paused, stepped or dragged bars are
    ''' left as the user set them. l_lngLength is read again for each pane before its end check, so
    ''' one variable serves all four.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Dim l_lngLength As Long = 0
        If l_blnMovie1 = True Then
            l_lngLength = basMCIplay.mGetLengthNum("video1")
            HScrollBar1.Value = basMCIplay.mGetPositionNum("video1")
            ' While a pane is playing, its play button shows the pause image, showing what the
            ' next click will do.
            tsbPlay1.Image = ImageList1.Images.Item("pause")
            ' The end of a clip is detected by exact equality of position and length. With repeat
            ' on, the clip restarts from 0 and the flag stays True; otherwise the pane is marked
            ' as not playing and its bar goes back to 0, so Play starts it again from the start.
            If HScrollBar1.Value = l_lngLength Then
                If l_blnMovie1_Rep = True Then
                    ' The flag stays True, so the next tick picks up the restarted clip's position
                    ' from 0.
                    Call basMCIplay.mPlay("video1", 0, "")
                Else
                    l_blnMovie1 = False
                    HScrollBar1.Value = 0
                    tsbPlay1.Image = ImageList1.Images.Item("play")
                End If
            End If
        Else
            ' A pane that is not playing always gets the play image back, including one just
            ' paused by another handler.
            tsbPlay1.Image = ImageList1.Images.Item("play")
        End If

        If l_blnMovie2 = True Then
            l_lngLength = basMCIplay.mGetLengthNum("video2")
            HScrollBar2.Value = basMCIplay.mGetPositionNum("video2")
            tsbPlay2.Image = ImageList1.Images.Item("pause")
            If HScrollBar2.Value = l_lngLength Then
                If l_blnMovie2_Rep = True Then
                    Call basMCIplay.mPlay("video2", 0, "")
                Else
                    l_blnMovie2 = False
                    HScrollBar2.Value = 0
                    tsbPlay2.Image = ImageList1.Images.Item("play")
                End If
            End If
        Else
            tsbPlay2.Image = ImageList1.Images.Item("play")
        End If

        If l_blnMovie3 = True Then
            l_lngLength = basMCIplay.mGetLengthNum("video3")
            HScrollBar3.Value = basMCIplay.mGetPositionNum("video3")
            tsbPlay3.Image = ImageList1.Images.Item("pause")
            If HScrollBar3.Value = l_lngLength Then
                If l_blnMovie3_Rep = True Then
                    Call basMCIplay.mPlay("video3", 0, "")
                Else
                    l_blnMovie3 = False
                    HScrollBar3.Value = 0
                    tsbPlay3.Image = ImageList1.Images.Item("play")
                End If
            End If
        Else
            tsbPlay3.Image = ImageList1.Images.Item("play")
        End If

        If l_blnMovie4 = True Then
            l_lngLength = basMCIplay.mGetLengthNum("video4")
            HScrollBar4.Value = basMCIplay.mGetPositionNum("video4")
            tsbPlay4.Image = ImageList1.Images.Item("pause")
            If HScrollBar4.Value = l_lngLength Then
                If l_blnMovie4_Rep = True Then
                    Call basMCIplay.mPlay("video4", 0, "")
                Else
                    l_blnMovie4 = False
                    HScrollBar4.Value = 0
                    tsbPlay4.Image = ImageList1.Images.Item("play")
                End If
            End If
        Else
            tsbPlay4.Image = ImageList1.Images.Item("play")
        End If

        ' Labels are refreshed from the bars for all four panes on every tick, playing or not, so
        ' they also catch up with bars reset by rewind or stop.
        tslPosition1.Text = basMCIplay.TimeConvert(HScrollBar1.Value)
        tslPosition2.Text = basMCIplay.TimeConvert(HScrollBar2.Value)
        tslPosition3.Text = basMCIplay.TimeConvert(HScrollBar3.Value)
        tslPosition4.Text = basMCIplay.TimeConvert(HScrollBar4.Value)

        ' TimeString is the Visual Basic function for the current system time as text, so this
        ' label works as a clock updated on each tick.
        tssLabel2.Text = TimeString
    End Sub

    ''' <summary>
    ''' Stop clears the flags and stops the clip, then resets the bar to 0. Setting the bar before
    ''' calling SeekSeek matters, because SeekSeek seeks to the bar value and so sends the clip to 0
    ''' and updates its label at once.
    ''' </summary>
    Private Sub tsbStop1_Click(sender As System.Object, e As System.EventArgs) Handles tsbStop1.Click, tsbStop2.Click, tsbStop3.Click, tsbStop4.Click, tsbStopAll.Click
        Try
            Dim l_strMovie As String = ""
            Dim l_ScrollBar As HScrollBar = Nothing
            Select Case sender.tag
                Case 1
                    l_strMovie = "video1"
                    l_blnMovie1 = False
                    l_ScrollBar = HScrollBar1
                Case 2
                    l_strMovie = "video2"
                    l_blnMovie2 = False
                    l_ScrollBar = HScrollBar2
                Case 3
                    l_strMovie = "video3"
                    l_blnMovie3 = False
                    l_ScrollBar = HScrollBar3
                Case 4
                    l_strMovie = "video4"
                    l_blnMovie4 = False
                    l_ScrollBar = HScrollBar4
                Case 5
                    l_blnMovie1 = False
                    l_blnMovie2 = False
                    l_blnMovie3 = False
                    l_blnMovie4 = False
            End Select

            If sender.tag = 5 Then
                Call AllStop()
                HScrollBar1.Value = 0
                HScrollBar2.Value = 0
                HScrollBar3.Value = 0
                HScrollBar4.Value = 0
            Else
                mStop(l_strMovie)
                l_ScrollBar.Value = 0
            End If

            ' For a single pane, SeekSeek pauses the just-stopped clip before seeking; with 5 it
            ' calls AllPause after AllStop.
            Call SeekSeek(sender.tag, "0") 'シークを「0」にする。
            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbStop1_Click" & vbCrLf & ex.Message)
        End Try
    End Sub
#End Region

#Region "その他動作"
    Private Sub バージョン情報VToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles バージョン情報VToolStripMenuItem.Click
        Try
            ' Shows the version form's default instance modally, with any exception reported in a
            ' message box.
            Call frmVersion.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("バージョン情報" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' マウスイベント用。マウス座標を保存
    ''' </summary>
    Private Sub frmMovie4_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' The form's MouseMove fires only while the pointer is over the form's own surface, not
        ' over child controls, so these are client coordinates on the form itself.
        l_lngX = e.X
        l_lngY = e.Y
    End Sub

    Private Sub frmMovie4_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        ' PointToScreen turns the stored client point into screen coordinates. It is recomputed on
        ' every move so that l_pntScreenPoint follows the window.
        l_pntScreenPoint = Me.PointToScreen(l_pntClientPoint)
    End Sub
#End Region

    Private Sub ストロボ写真作成SToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ストロボ写真作成SToolStripMenuItem.Click
        ' Show opens the default instance without blocking, so this form stays usable alongside
        ' it.
        frmFlash.Show()
    End Sub

    ''' <summary>
    ''' Each menu item calls PerformClick on the matching open button, so opening from the menu runs
    ''' exactly the same handler as the toolbar button.
    ''' </summary>
    Private Sub 左上ウィンドウで開くToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 左上ウィンドウで開くToolStripMenuItem.Click
        tsbFileOpen1.PerformClick()
    End Sub

    Private Sub 右上ウィンドウで開くToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 右上ウィンドウで開くToolStripMenuItem.Click
        tsbFileOpen2.PerformClick()
    End Sub

    Private Sub 左下ウィンドウで開くToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 左下ウィンドウで開くToolStripMenuItem.Click
        tsbFileOpen3.PerformClick()
    End Sub

    Private Sub 右下ウィンドウで開くToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 右下ウィンドウで開くToolStripMenuItem.Click
        tsbFileOpen4.PerformClick()
    End Sub

    Private Sub 全てのウィンドウでToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 全てのウィンドウでToolStripMenuItem.Click
        tsbFileOpenAll.PerformClick()
    End Sub

    ''' <summary>
    ''' One bar sets the volume of all four clips to the same value; it reacts only to user
    ''' scrolling, because Scroll is not raised when Value is set from code.
    ''' </summary>
    Private Sub hsbVolume_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles hsbVolume.Scroll
        basMCIplay.mVolume("video1", hsbVolume.Value)
        basMCIplay.mVolume("video2", hsbVolume.Value)
        basMCIplay.mVolume("video3", hsbVolume.Value)
        basMCIplay.mVolume("video4", hsbVolume.Value)
    End Sub

    ''' <summary>
    ''' Toggles repeat for pane 1 and shows "Repeat" when it is on and "Repeat_01" when it is off.
    ''' Timer1_Tick reads the flag when the clip reaches its end. The other three handlers below do
    ''' the same for their panes.
    ''' </summary>
    Private Sub tsbRepetition1_Click(sender As System.Object, e As System.EventArgs) Handles tsbRepetition1.Click
        If l_blnMovie1_Rep = True Then
            l_blnMovie1_Rep = False
            tsbRepetition1.Image = ImageList1.Images.Item("Repeat_01")
        Else
            l_blnMovie1_Rep = True
            tsbRepetition1.Image = ImageList1.Images.Item("Repeat")
        End If
    End Sub

    Private Sub tsbRepetition2_Click(sender As System.Object, e As System.EventArgs) Handles tsbRepetition2.Click
        If l_blnMovie2_Rep = True Then
            l_blnMovie2_Rep = False
            tsbRepetition2.Image = ImageList1.Images.Item("Repeat_01")
        Else
            l_blnMovie2_Rep = True
            tsbRepetition2.Image = ImageList1.Images.Item("Repeat")
        End If
    End Sub

    Private Sub tsbRepetition3_Click(sender As System.Object, e As System.EventArgs) Handles tsbRepetition3.Click
        If l_blnMovie3_Rep = True Then
            l_blnMovie3_Rep = False
            tsbRepetition3.Image = ImageList1.Images.Item("Repeat_01")
        Else
            l_blnMovie3_Rep = True
            tsbRepetition3.Image = ImageList1.Images.Item("Repeat")
        End If
    End Sub

    Private Sub tsbRepetition4_Click(sender As System.Object, e As System.EventArgs) Handles tsbRepetition4.Click
        If l_blnMovie4_Rep = True Then
            l_blnMovie4_Rep = False
            tsbRepetition4.Image = ImageList1.Images.Item("Repeat_01")
        Else
            l_blnMovie4_Rep = True
            tsbRepetition4.Image = ImageList1.Images.Item("Repeat")
        End If
    End Sub

    ''' <summary>
    ''' Re-applies the layout only when the combo has an item past index 0 selected and that item's
    ''' code is "99". If the item is not a ComboItem, CType throws and the message box reports it.
    ''' </summary>
    Private Sub frmMovie4_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        Try
            If tscBox5.SelectedIndex > 0 Then
                If CType(tscBox5.SelectedItem, ComboItem).strCode = "99" Then ResizeEvents(CType(tscBox5.SelectedItem, ComboItem).strCode)
            End If
        Catch ex As Exception
            MessageBox.Show("frmMovie2_Resize" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Declared without a type, so the property is Object. The setter relies on implicit conversion
    ''' into l_lngSeek1, which SeekSeek uses as pane 1's step size; a value that cannot convert
    ''' throws on assignment.
    ''' </summary>
    Public Property Seek1()
        Get
            Return l_lngSeek1
        End Get
        Set(value)
            l_lngSeek1 = value
        End Set
    End Property

    Public Property Seek2()
        Get
            Return l_lngSeek2
        End Get
        Set(value)
            l_lngSeek2 = value
        End Set
    End Property

    Public Property Seek3()
        Get
            Return l_lngSeek3
        End Get
        Set(value)
            l_lngSeek3 = value
        End Set
    End Property

    Public Property Seek4()
        Get
            Return l_lngSeek4
        End Get
        Set(value)
            l_lngSeek4 = value
        End Set
    End Property

    ''' <summary>
    ''' intVersionChk counts completed documents. The first completion navigates to the version
    ''' page, and the second copies that page's text into TextBox1 for the check below. Later
    ''' completions change nothing.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        intVersionChk = intVersionChk + 1
        If intVersionChk = 1 Then
            WebBrowser1.Navigate("http://version-check.example/version.html")
        End If
        If intVersionChk = 2 Then
            TextBox1.Text = WebBrowser1.DocumentText
            ' The newer-version menu item is hidden only when the stored version string is found
            ' in the page text; otherwise it is shown.
            If TextBox1.Text.IndexOf(My.Settings.strVersion) >= 0 Then
                tsmVersion.Visible = False
            Else
                tsmVersion.Visible = True
            End If
        End If
        If intVersionChk = 3 Then
        End If
    End Sub

    ''' <summary>
    ''' End stops the program at once, so form closing events do not run and other open forms are
    ''' not closed one by one.
    ''' </summary>
    Private Sub 終了QToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 終了QToolStripMenuItem.Click
        End
    End Sub
End Class
