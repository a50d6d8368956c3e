' Sets up and runs a form that plays videos in four panes. At load it tags and decorates the
' toolbar controls, fills the size list, and restores the window position, seek values and view
' mode from user settings. A file dropped on the form is routed by drop point to one pane, or to
' all four when the form's Tag is 5. That pane's alias is stopped, closed, reopened with the file,
' sized to the view area, switched to millisecond time, measured and played, and its length label,
' name label and scroll bar are updated from the result. On close the settings are written back
' and every video is stopped and closed.
Imports System.IO
Partial Public Class frmMovie4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives each toolbar button, scroll bar and picture box a Tag from 1 to 4 for its pane, with 5
    ''' on the buttons whose names end in All, then loads button icons from ImageList1 by key. An
    ''' exception shows a message box and leaves the remaining assignments undone.
    ''' </summary>
    Private Sub Init()

        Try
            ' Initializeメソッド

            'タグ状態
            tsbFileOpen1.Tag = 1
            tsbFileOpen2.Tag = 2
            tsbFileOpen3.Tag = 3
            tsbFileOpen4.Tag = 4
            tsbFileOpenAll.Tag = 5

            tsbFF1.Tag = 1
            tsbFF2.Tag = 2
            tsbFF3.Tag = 3
            tsbFF4.Tag = 4
            tsbFFAll.Tag = 5
            tsbBe1.Tag = 1
            tsbBe2.Tag = 2
            tsbBe3.Tag = 3
            tsbBe4.Tag = 4
            tsbBeAll.Tag = 5
            tsbAf1.Tag = 1
            tsbAf2.Tag = 2
            tsbAf3.Tag = 3
            tsbAf4.Tag = 4
            tsbAfAll.Tag = 5

            tsbREW1.Tag = 1
            tsbREW2.Tag = 2
            tsbREW3.Tag = 3
            tsbREW4.Tag = 4
            tsbREWAll.Tag = 5
            tsbPlay1.Tag = 1
            tsbPlay2.Tag = 2
            tsbPlay3.Tag = 3
            tsbPlay4.Tag = 4
            tsbPlayAll.Tag = 5
            tsbPause1.Tag = 1
            tsbPause2.Tag = 2
            tsbPause3.Tag = 3
            tsbPause4.Tag = 4
            tsbPauseAll.Tag = 5
            ' Only the per-pane pause buttons start hidden; tsbPauseAll keeps its default
            ' visibility.
            tsbPause1.Visible = False
            tsbPause2.Visible = False
            tsbPause3.Visible = False
            tsbPause4.Visible = False
            tsbStop1.Tag = 1
            tsbStop2.Tag = 2
            tsbStop3.Tag = 3
            tsbStop4.Tag = 4
            tsbStopAll.Tag = 5

            HScrollBar1.Tag = 1
            HScrollBar2.Tag = 2
            HScrollBar3.Tag = 3
            HScrollBar4.Tag = 4

            PictureBox1.Tag = 1
            PictureBox2.Tag = 2
            PictureBox3.Tag = 3
            PictureBox4.Tag = 4

            '画像指定
            tsbFileOpen1.Image = ImageList1.Images("openfolder")
            tsbFF1.Image = ImageList1.Images("previous")
            tsbBe1.Image = ImageList1.Images("xrewind10s")
            tsbAf1.Image = ImageList1.Images("forward10s")
            tsbREW1.Image = ImageList1.Images("xnext")
            tsbPlay1.Image = ImageList1.Images("play")
            tsbPause1.Image = ImageList1.Images("pause")
            tsbStop1.Image = ImageList1.Images("stop")
            tsbSetting.Image = ImageList1.Images("tool")
            tsbRepetition1.Image = ImageList1.Images("Repeat_01")

            ' These images replace the one just set on tsbFileOpen1, so each open button shows its
            ' own pane's icon.
            tsbFileOpen1.Image = ImageList1.Images("monitaro1.ico")
            tsbFileOpen2.Image = ImageList1.Images("monitaro2.ico")
            tsbFileOpen3.Image = ImageList1.Images("monitaro3.ico")
            tsbFileOpen4.Image = ImageList1.Images("monitaro4.ico")

            'Previous
            tsbFF2.Image = tsbFF1.Image
            tsbFF3.Image = tsbFF1.Image
            tsbFF4.Image = tsbFF1.Image
            tsbFFAll.Image = tsbFF1.Image

            'Rewind10
            tsbBe2.Image = tsbBe1.Image
            tsbBe3.Image = tsbBe1.Image
            tsbBe4.Image = tsbBe1.Image
            tsbBeAll.Image = tsbBe1.Image

            'Forward10
            tsbAf2.Image = tsbAf1.Image
            tsbAf3.Image = tsbAf1.Image
            tsbAf4.Image = tsbAf1.Image
            tsbAfAll.Image = tsbAf1.Image

            'Next
            tsbREW2.Image = tsbREW1.Image
            tsbREW3.Image = tsbREW1.Image
            tsbREW4.Image = tsbREW1.Image
            tsbREWAll.Image = tsbREW1.Image

            'Play
            tsbPlay2.Image = tsbPlay1.Image
            tsbPlay3.Image = tsbPlay1.Image
            tsbPlay4.Image = tsbPlay1.Image
            tsbPlayAll.Image = tsbPlay1.Image

            'Pause
            tsbPause2.Image = tsbPause1.Image
            tsbPause3.Image = tsbPause1.Image
            tsbPause4.Image = tsbPause1.Image
            tsbPauseAll.Image = tsbPause1.Image

            'Repetition
            tsbRepetition2.Image = tsbRepetition1.Image
            tsbRepetition3.Image = tsbRepetition1.Image
            tsbRepetition4.Image = tsbRepetition1.Image

            'Stop
            tsbStop2.Image = tsbStop1.Image
            tsbStop3.Image = tsbStop1.Image
            tsbStop4.Image = tsbStop1.Image
            tsbStopAll.Image = tsbStop1.Image

        Catch ex As Exception
            MessageBox.Show("Init" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads only the first dropped file into the pane under the drop point, or into all four panes
    ''' when the form's Tag is 5, then starts playback and refreshes that pane's labels and scroll
    ''' bar.
    ''' </summary>
    Private Sub frmMovie4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        Dim dropped_files As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
        Dim videonum As String
        Dim lng_length As Long
        Dim tsl_length As ToolStripLabel
        Dim tsl_name As ToolStripLabel
        Dim hsbCurrent As HScrollBar
        Dim picCurrent As PictureBox

        Try
            ' e.X and e.Y arrive in screen coordinates; converting them to client coordinates lets
            ' them be compared with the picture boxes' Left and Top.
            Dim pntDrop As Point = Me.PointToClient(New Point(e.X, e.Y))
            l_lngX = pntDrop.X
            l_lngY = pntDrop.Y
            videonum = ""

            tsl_length = Nothing
            tsl_name = Nothing
            hsbCurrent = Nothing
            picCurrent = Nothing

            ' Every matching test overwrites the form's Tag, so where the tested rectangles
            ' overlap, the last matching pane wins. A point that matches none leaves the Tag as an
            ' earlier drop set it.
            If PictureBox1.Left < l_lngX And PictureBox1.Width > l_lngX And _
                PictureBox1.Top < l_lngY And PictureBox1.Height + PictureBox1.Top > l_lngY Then
                sender.tag = 1
            End If
            If PictureBox2.Left < l_lngX And PictureBox2.Width * 2 > l_lngX And _
                PictureBox1.Top < l_lngY And PictureBox1.Height + PictureBox1.Top > l_lngY Then
                sender.tag = 2
            End If
            If PictureBox3.Left < l_lngX And PictureBox3.Width > l_lngX And _
                PictureBox3.Top < l_lngY And PictureBox3.Height * 2 + PictureBox1.Top > l_lngY Then
                sender.tag = 3
            End If
            If PictureBox4.Left < l_lngX And PictureBox4.Width * 2 > l_lngX And _
                PictureBox4.Top < l_lngY And PictureBox4.Height * 2 + PictureBox1.Top > l_lngY Then
                sender.tag = 4
            End If

            ' Case 5 only raises the four movie flags and leaves the per-pane references Nothing;
            ' the all-panes branch below names each control directly instead.
            Select Case sender.tag
                Case 1 'PictureBox1
                    videonum = "video1"
                    tsl_length = tslLength1
                    hsbCurrent = HScrollBar1
                    l_blnMovie1 = True
                    tsl_name = tslName1
                    picCurrent = PictureBox1
                Case 2 'PictureBox2
                    videonum = "video2"
                    tsl_length = tslLength2
                    hsbCurrent = HScrollBar2
                    l_blnMovie2 = True
                    tsl_name = tslName2
                    picCurrent = PictureBox2
                Case 3 'PictureBox3
                    videonum = "video3"
                    tsl_length = tslLength3
                    hsbCurrent = HScrollBar3
                    l_blnMovie3 = True
                    tsl_name = tslName3
                    picCurrent = PictureBox3
                Case 4 'PictureBox4
                    videonum = "video4"
                    tsl_length = tslLength4
                    hsbCurrent = HScrollBar4
                    l_blnMovie4 = True
                    tsl_name = tslName4
                    picCurrent = PictureBox4
                Case 5 'All PictureBox
                    l_blnMovie1 = True
                    l_blnMovie2 = True
                    l_blnMovie3 = True
                    l_blnMovie4 = True
            End Select
            ' Any files after the first in the drop are ignored.
            Dim dropped_file As String = dropped_files(0)
            Dim fname As String = Path.GetFileName(dropped_file)
            ' All four aliases are stopped and closed before the same file is opened into each of
            ' them.
            If sender.tag = 5 Then
                AllStop()
                AllClose()
                MovieFileOpen(dropped_file, "video1", PictureBox1)
                MovieFileOpen(dropped_file, "video2", PictureBox2)
                MovieFileOpen(dropped_file, "video3", PictureBox3)
                MovieFileOpen(dropped_file, "video4", PictureBox4)

                mSendString("put video1 destination  at " & 0 & " " & 0 & " " & l_lngViewWidth & " " & l_lngViewHeight)
                mSendString("put video2 destination  at " & 0 & " " & 0 & " " & l_lngViewWidth & " " & l_lngViewHeight)
                mSendString("put video3 destination  at " & 0 & " " & 0 & " " & l_lngViewWidth & " " & l_lngViewHeight)
                mSendString("put video4 destination  at " & 0 & " " & 0 & " " & l_lngViewWidth & " " & l_lngViewHeight)

                ' Time format is switched to milliseconds before the lengths are read, so every
                ' length, label and scroll maximum below is in milliseconds.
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
                HScrollBar1.Maximum = l_lngLength1 'Counter
                HScrollBar2.Maximum = l_lngLength2 'Counter
                HScrollBar3.Maximum = l_lngLength3 'Counter
                HScrollBar4.Maximum = l_lngLength4 'Counter
                ' Steps become 1000 ms only for clips longer than one second. For example, a 90500
                ' ms clip gets Maximum 90500 and each click moves one second, while an 800 ms clip
                ' keeps the scroll bar's existing steps.
                If l_lngLength1 > 1000 Then 'ms以上
                    HScrollBar1.LargeChange = 1000
                    HScrollBar1.SmallChange = 1000
                End If
                If l_lngLength2 > 1000 Then 'ms以上
                    HScrollBar2.LargeChange = 1000
                    HScrollBar2.SmallChange = 1000
                End If
                If l_lngLength3 > 1000 Then 'ms以上
                    HScrollBar3.LargeChange = 1000
                    HScrollBar3.SmallChange = 1000
                End If
                If l_lngLength4 > 1000 Then 'ms以上
                    HScrollBar4.LargeChange = 1000
                    HScrollBar4.SmallChange = 1000
                End If
                mSendString("play video1")
                mSendString("play video2")
                mSendString("play video3")
                mSendString("play video4")
                tslName1.Text = fname
                tslName2.Text = fname
                tslName3.Text = fname
                tslName4.Text = fname
            Else
                ' The pane's current video is stopped and closed before the new file is opened
                ' under the same alias.
                mStop(videonum)
                mClose(videonum)

                MovieFileOpen(dropped_file, videonum, picCurrent)
                ' Places the picture at 0,0 and sizes it to the stored view width and height, then
                ' sets millisecond time before the length is read.
                mSendString("put " & videonum & " destination  at " & 0 & " " & 0 & " " & l_lngViewWidth & " " & l_lngViewHeight)
                mSendString("set " & videonum & " time format milliseconds")
                lng_length = mGetLengthNum(videonum)
                tsl_length.Text = TimeConvert(lng_length)
                hsbCurrent.Minimum = 0
                hsbCurrent.Maximum = lng_length 'Counter
                If lng_length > 1000 Then 'ms以上
                    hsbCurrent.LargeChange = 1000
                    hsbCurrent.SmallChange = 1000
                End If
                mSendString("play " & videonum)
                tsl_name.Text = fname
            End If
            ' Runs after playback has started, in both the single-pane and the all-panes branch.
            TimerSet()

        Catch ex As Exception
            MessageBox.Show("tsbFileOpen" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Offers a copy effect only when every dropped path is an existing file. A folder or a missing
    ''' path ends the check early, leaving the effect unset so the drop is refused.
    ''' </summary>
    Private Sub frmMovie4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim dropped_files As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
            For Each file As String In dropped_files
                If Not System.IO.File.Exists(file) Then
                    Exit Sub
                End If
            Next
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    ''' <summary>
    ''' Saves the window position, the four seek values and the view mode to user settings, then
    ''' stops and closes every video.
    ''' </summary>
    Private Sub frmMovie4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        My.Settings.lngfrmTop = Me.Top
        My.Settings.lngfrmLeft = Me.Left
        ' The cast assumes every item in tscBox5 is a ComboItem, which holds for the items added
        ' at load.
        If tscBox5.SelectedItem IsNot Nothing Then My.Settings.intViewMode = CType(tscBox5.SelectedItem, ComboItem).strCode
        My.Settings.lngSeek1 = l_lngSeek1
        My.Settings.lngSeek2 = l_lngSeek2
        My.Settings.lngSeek3 = l_lngSeek3
        My.Settings.lngSeek4 = l_lngSeek4
        ' This assignment runs after the combo-based one above, so the saved view mode is always
        ' l_intViewMode.
        My.Settings.intViewMode = l_intViewMode
        AllStop()
        AllClose()
    End Sub
    ''' <summary>
    ''' Calls Init first so Tags and icons are in place, then fills the size list and restores the
    ''' saved state. An exception shows a message box and skips whatever steps remain.
    ''' </summary>
    Private Sub frmMovie4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Init()

            WebBrowser1.Navigate("http://viewer-info.example/fenlatro_kidou.html")

            ' Each item pairs a display size with the numeric code that is saved as intViewMode.
            tscBox5.Items.Add(New ComboItem("240×136", 0))
            tscBox5.Items.Add(New ComboItem("240×180", 1))
            tscBox5.Items.Add(New ComboItem("320×180", 2))
            tscBox5.Items.Add(New ComboItem("320×240", 3))
            tscBox5.Items.Add(New ComboItem("480×272", 4))
            tscBox5.Items.Add(New ComboItem("480×320", 5))
            tscBox5.Items.Add(New ComboItem("800×600", 6))
            tscBox5.Items.Add(New ComboItem("フリーサイズ", 99))
            ' The saved mode is used as a list index. Codes 0 to 6 sit at the same indices, and
            ' the free-size code 99 is read as index 7, where it sits. Any other value outside
            ' 0..7 throws here, and the Catch then skips restoring the window location, seek
            ' positions and view mode below.
            tscBox5.SelectedIndex = IIf(My.Settings.intViewMode = 99, tscBox5.Items.Count - 1, My.Settings.intViewMode)

            ' The saved left and top are applied as the form's location, and the seek values and
            ' view mode are copied into the form's fields.
            Me.Location = New System.Drawing.Point(My.Settings.lngfrmLeft, My.Settings.lngfrmTop)
            l_lngSeek1 = My.Settings.lngSeek1
            l_lngSeek2 = My.Settings.lngSeek2
            l_lngSeek3 = My.Settings.lngSeek3
            l_lngSeek4 = My.Settings.lngSeek4
            l_intViewMode = My.Settings.intViewMode

            ' Computed after Location is restored, so the screen point reflects the restored
            ' window position rather than the default one.
            Me.l_pntScreenPoint = Me.PointToScreen(Me.l_pntClientPoint)
            Me.Text = "FenlaTro 4画面 "

        Catch ex As Exception
            MessageBox.Show("Form1_Load" & vbCrLf & ex.Message)
        End Try

    End Sub
End Class
