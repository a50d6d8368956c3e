Imports FenlaTro

''' <summary>Playback jobs of the windows, through their buttons and the MCI stand-in.</summary>
Public Class PlaybackTests

    Public Sub New()
        ' Every playback test opens its window with view mode 2.
        Global.FenlaTro.My.MySettings.Default.intViewMode = 2
    End Sub

    <Fact>
    Public Sub OpenButtonShowsLengthAndNameAndPlays()
        WithForm(Of frmMovie4)(
            Sub(frm)
                Dim clip As String = WriteWav(2500)
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen2, clip)
                ' A 2500 ms clip shows as 2 seconds and 50 hundredths, and the bar maximum is in
                ' milliseconds.
                Assert.Equal("00:00:02'50", frm.tslLength2.Text)
                Assert.Equal(IO.Path.GetFileName(clip), frm.tslName2.Text)
                Assert.Equal(2500, frm.HScrollBar2.Maximum)
                Assert.Equal(1000, frm.HScrollBar2.LargeChange)
                Assert.Equal("playing", Mci("status video2 mode"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelInTheFileDialogKeepsThePlayingClip()
        Dim clip As String = WriteWav(2500)
        ' The same cancel check runs on all four window types, always on pane 1.
        WithForm(Of frmMovie4)(Sub(frm) CancelKeepsTheClip(frm.OpenFileDialog1, frm.tsbFileOpen1, frm.tslName1, clip))
        WithForm(Of frmMovie2)(Sub(frm) CancelKeepsTheClip(frm.OpenFileDialog1, frm.tsbFileOpen1, frm.tslName1, clip))
        WithForm(Of frmMovie1)(Sub(frm) CancelKeepsTheClip(frm.OpenFileDialog1, frm.tsbFileOpen1, frm.tslName1, clip))
        WithForm(Of frmFlash)(Sub(frm) CancelKeepsTheClip(frm.OpenFileDialog1, frm.tsbFileOpen1, frm.tslName1, clip))
    End Sub

    Private Sub CancelKeepsTheClip(ByVal dialog As OpenFileDialog, ByVal button As ToolStripItem, ByVal name As ToolStripItem, ByVal clip As String)
        OpenWith(dialog, button, clip)
        ' Lets the clip run for about 200 ms, so its position is past the start.
        Pump(200)
        ' A different file is put in the dialog, so a cancelled open that still used it would show
        ' up as a changed name.
        dialog.FileName = WriteWav(1200)
        ' The dialog is cancelled, and no message may appear.
        Assert.Empty(WithDialogs(Sub() button.PerformClick(), cancelFile:=True))
        Assert.Equal(IO.Path.GetFileName(clip), name.Text)
        Assert.Equal("playing", Mci("status video1 mode"))
        ' A position of at least 150 shows the first clip kept running through the cancel.
        Assert.InRange(CLng(Mci("status video1 position")), 150L, 2500L)
    End Sub

    <Fact>
    Public Sub OpenMenuForAllPanesPlaysTheFileInEach()
        WithForm(Of frmMovie4)(
            Sub(frm)
                Dim clip As String = WriteWav(1500)
                frm.OpenFileDialog1.FileName = clip
                ' The menu opens the one chosen file in all four panes.
                WithDialogs(Sub() frm.全てのウィンドウでToolStripMenuItem.PerformClick())
                For Each name In {frm.tslName1, frm.tslName2, frm.tslName3, frm.tslName4}
                    Assert.Equal(IO.Path.GetFileName(clip), name.Text)
                Next
                For n As Integer = 1 To 4
                    Assert.Equal("playing", Mci("status video" & n & " mode"))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub DropOpensInThePaneUnderTheDropPointAndMissingPathIsRefused()
        WithForm(Of frmMovie4)(
            Sub(frm)
                Dim clip As String = WriteWav(1200)
                ' The path has ".missing" added, so it names no existing file and DragEnter must
                ' leave the effect at None.
                Dim enter As New DragEventArgs(New DataObject(DataFormats.FileDrop, {clip & ".missing"}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
                Raise(frm, "OnDragEnter", enter)
                Assert.Equal(DragDropEffects.None, enter.Effect)

                Dim data As New DataObject(DataFormats.FileDrop, {clip})
                enter = New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
                Raise(frm, "OnDragEnter", enter)
                Assert.Equal(DragDropEffects.Copy, enter.Effect)
                ' The mouse was last over pane 1 but the drop point is over pane 4, so the file
                ' must go to pane 4.
                Drop(frm, data, frm.PictureBox1, frm.PictureBox4)
                Assert.Equal(IO.Path.GetFileName(clip), frm.tslName4.Text)
                ' 1200 ms shows as 1 second and 20 hundredths.
                Assert.Equal("00:00:01'20", frm.tslLength4.Text)
                Assert.Equal("playing", Mci("status video4 mode"))
                ' Pane 1 keeps its initial "FileName" label because nothing was opened there.
                Assert.Equal("FileName", frm.tslName1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DropInTwoPaneWindowOpensInThePaneUnderTheDropPoint()
        WithForm(Of frmMovie2)(
            Sub(frm)
                Dim clip As String = WriteWav(1300)
                Drop(frm, New DataObject(DataFormats.FileDrop, {clip}), frm.PictureBox1, frm.PictureBox2)
                Assert.Equal(IO.Path.GetFileName(clip), frm.tslName2.Text)
                Assert.Equal("playing", Mci("status video2 mode"))
                ' Only the pane under the drop point may start playing.
                Assert.NotEqual("playing", Mci("status video1 mode"))
            End Sub)
    End Sub

    ''' <summary>Drops the data on a pane with the mouse last moved over another pane.</summary>
    Private Sub Drop(ByVal frm As Form, ByVal data As DataObject, ByVal mouseOver As PictureBox, ByVal target As PictureBox)
        ' The mouse move is given in client coordinates.
        Raise(frm, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, mouseOver.Left + 10, mouseOver.Top + 10, 0))
        ' The drop point is converted to screen coordinates because DragEventArgs carries screen X
        ' and Y.
        Dim point As Point = frm.PointToScreen(New Point(target.Left + 10, target.Top + 10))
        Raise(frm, "OnDragDrop", New DragEventArgs(data, 0, point.X, point.Y, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    <Fact>
    Public Sub PlayButtonPausesThenPlaysFromTheBar()
        WithForm(Of frmMovie4)(
            Sub(frm)
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2500))
                ' Pressing play on a playing clip pauses it.
                frm.tsbPlay1.PerformClick()
                Assert.Equal("paused", Mci("status video1 mode"))
                frm.HScrollBar1.Value = 1000
                ' Play resumes from the bar's value, so the position starts at 1000 and the range
                ' allows for the time that passes.
                frm.tsbPlay1.PerformClick()
                Assert.Equal("playing", Mci("status video1 mode"))
                Assert.InRange(CLng(Mci("status video1 position")), 1000L, 1500L)
            End Sub)
    End Sub

    <Fact>
    Public Sub PauseAllAndPlayAllActOnEveryPane()
        WithForm(Of frmMovie4)(
            Sub(frm)
                frm.OpenFileDialog1.FileName = WriteWav(2500)
                WithDialogs(Sub() frm.tsbFileOpenAll.PerformClick())
                frm.tsbPauseAll.PerformClick()
                For n As Integer = 1 To 4
                    Assert.Equal("paused", Mci("status video" & n & " mode"))
                Next
                ' Only bar 3 is moved, so clip 3 should resume from 1200 while the others resume
                ' where they paused.
                frm.HScrollBar3.Value = 1200
                frm.tsbPlayAll.PerformClick()
                For n As Integer = 1 To 4
                    Assert.Equal("playing", Mci("status video" & n & " mode"))
                Next
                Assert.InRange(CLng(Mci("status video3 position")), 1200L, 1700L)
            End Sub)
    End Sub

    <Fact>
    Public Sub StopRewindsBarAndClip()
        WithForm(Of frmMovie4)(
            Sub(frm)
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2500))
                ' Lets the clip advance, so the stop has a nonzero position to rewind.
                Pump(300)
                frm.tsbStop1.PerformClick()
                Assert.Equal("stopped", Mci("status video1 mode"))
                Assert.Equal("0", Mci("status video1 position"))
                Assert.Equal(0, frm.HScrollBar1.Value)
                Assert.Equal("00:00:00'00", frm.tslPosition1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartAndEndButtonsPauseAndPutTheBarAtZero()
        WithForm(Of frmMovie4)(
            Sub(frm)
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen2, WriteWav(2500))
                ' Each pass restarts playback from 1500 and checks that the button pauses the clip
                ' and moves the bar to 0.
                For Each button In {frm.tsbFF2, frm.tsbREW2}
                    frm.HScrollBar2.Value = 1500
                    frm.tsbPlayAll.PerformClick()
                    Assert.Equal("playing", Mci("status video2 mode"))
                    button.PerformClick()
                    Assert.Equal("paused", Mci("status video2 mode"))
                    Assert.Equal(0, frm.HScrollBar2.Value)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub StepButtonsMoveByThePaneStepAndStopAtEitherEnd()
        WithForm(Of frmMovie4)(
            Sub(frm)
                frm.Seek1 = 1000
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2500))
                ' A back step at position 0 must not raise a message and stays at 0, paused.
                Assert.Empty(WithDialogs(Sub() frm.tsbBe1.PerformClick()))
                Assert.Equal("paused", Mci("status video1 mode"))
                Assert.Equal(0, frm.HScrollBar1.Value)
                Assert.Equal("0", Mci("status video1 position"))
                ' One forward step of 1000 from 0 gives 1000, shown as "00:00:01'00".
                frm.tsbAf1.PerformClick()
                Assert.Equal("1000", Mci("status video1 position"))
                Assert.Equal("00:00:01'00", frm.tslPosition1.Text)
                frm.Seek1 = 2000
                ' From 1000, a step of 2000 would reach 3000, past the 2500 ms clip, so the
                ' position stops at 2500.
                frm.tsbAf1.PerformClick()
                Assert.Equal(2500, frm.HScrollBar1.Value)
                Assert.Equal("2500", Mci("status video1 position"))
            End Sub)
        WithForm(Of frmFlash)(
            Sub(frm)
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2500))
                ' frmFlash must also accept a back step at the start without a message.
                Assert.Empty(WithDialogs(Sub() frm.tsbBe1.PerformClick()))
                Assert.Equal("paused", Mci("status video1 mode"))
                Assert.Equal(0, frm.HScrollBar1.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub Movie1StepPastTheEndStopsAtTheEnd()
        WithForm(Of frmMovie1)(
            Sub(frm)
                frm.Seek1 = 10000
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2500))
                ' A 10000 ms step from 0 on a 2500 ms clip must stop at the end without any
                ' message.
                Dim messages = WithDialogs(Sub() frm.tsbAf1.PerformClick())
                Assert.Empty(messages)
                Assert.Equal(2500, frm.HScrollBar1.Value)
                Assert.Equal("2500", Mci("status video1 position"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingTheBarPausesAndSeeks()
        WithForm(Of frmMovie4)(
            Sub(frm)
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen3, WriteWav(2500))
                ' Moving the bar to 1500 should pause the clip and seek it to 1500, shown as
                ' "00:00:01'50".
                Scroll(frm.HScrollBar3, 1500)
                Assert.Equal("paused", Mci("status video3 mode"))
                Assert.Equal("1500", Mci("status video3 position"))
                Assert.Equal("00:00:01'50", frm.tslPosition3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimerMovesBarAndLabelsWithTheClip()
        WithForm(Of frmMovie4)(
            Sub(frm)
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2500))
                ' After about 500 ms the timer should have moved the bar; the range allows for
                ' timing slack.
                Pump(500)
                Assert.InRange(frm.HScrollBar1.Value, 200, 1500)
                ' The position label is the bar value passed through TimeConvert.
                Assert.Equal(basMCIplay.TimeConvert(frm.HScrollBar1.Value), frm.tslPosition1.Text)
                ' The status label shows a clock of the form hh:mm:ss.
                Assert.Matches("^\d\d:\d\d:\d\d$", frm.tssLabel2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AtTheEndOnlyTheRepeatedPaneStartsAgain()
        WithForm(Of frmMovie4)(
            Sub(frm)
                ' A 300 ms clip in every pane, with repeat turned on for pane 2 only.
                frm.OpenFileDialog1.FileName = WriteWav(300)
                WithDialogs(Sub() frm.tsbFileOpenAll.PerformClick())
                frm.tsbRepetition2.PerformClick()
                ' Sleeping without pumping lets every clip pass its 300 ms end; the pump then lets
                ' the window's timer deal with the end.
                Threading.Thread.Sleep(400)
                Pump(150)
                ' Pane 1, without repeat, stops and rewinds its bar, while pane 2 plays again.
                Assert.Equal("stopped", Mci("status video1 mode"))
                Assert.Equal(0, frm.HScrollBar1.Value)
                Assert.Equal("playing", Mci("status video2 mode"))
                ' A stopped pane can still be started again with its own play button.
                frm.tsbPlay1.PerformClick()
                Assert.Equal("playing", Mci("status video1 mode"))
            End Sub)
    End Sub

    <Fact>
    Public Sub VolumeBarSetsEveryPane()
        WithForm(Of frmMovie4)(
            Sub(frm)
                frm.OpenFileDialog1.FileName = WriteWav(1500)
                WithDialogs(Sub() frm.tsbFileOpenAll.PerformClick())
                Scroll(frm.hsbVolume, 40)
                For n As Integer = 1 To 4
                    ' A bar value of 40 gives an MCI volume of 400 in every pane, a factor of 10.
                    Assert.Equal("400", Mci("status video" & n & " volume"))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub SizeListSizesPanesAndFreeSizeFollowsTheWindow()
        WithForm(Of frmMovie4)(
            Sub(frm)
                ' Size item 4 gives 480×272 panes, and two across make a client width of 960.
                frm.tscBox5.SelectedIndex = 4
                Assert.Equal(New Size(480, 272), frm.PictureBox4.Size)
                Assert.Equal(960, frm.ClientSize.Width)
                ' Size item 7 lets the panes follow the window: a 700-wide client gives 350-wide
                ' panes, with the right column starting at 350.
                frm.tscBox5.SelectedIndex = 7
                frm.ClientSize = New Size(700, 600)
                Assert.Equal(350, frm.PictureBox1.Width)
                Assert.Equal(350, frm.PictureBox4.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub TitleFollowsTheWindow()
        WithForm(Of frmMovie2)(
            Sub(frm)
                frm.Location = New Point(100, 120)
                Pump(100)
                ' OnMove is raised directly, so the title updates without waiting for a real move
                ' message.
                Raise(frm, "OnMove", EventArgs.Empty)
                Dim first() As String = frm.Text.Substring("Mview41 ".Length).Split(","c)
                frm.Location = New Point(150, 120)
                Pump(100)
                Raise(frm, "OnMove", EventArgs.Empty)
                Dim moved() As String = frm.Text.Substring("Mview41 ".Length).Split(","c)
                ' The title after "Mview41 " holds x,y; moving 50 to the right raises the first
                ' number by 50 and leaves the second unchanged.
                Assert.Equal(CInt(first(0)) + 50, CInt(moved(0)))
                Assert.Equal(first(1), moved(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub FileMciRefusesShowsMessageAndWindowGoesOn()
        WithForm(Of frmMovie2)(
            Sub(frm)
                Dim bad As String = ClipPath("notmedia.txt")
                ' A text file that MCI cannot open as media.
                IO.File.WriteAllText(bad, "not a clip")
                Dim messages = OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, bad)
                ' The first message starts with "MovieFileOpen" and names the path.
                Assert.StartsWith("MovieFileOpen", messages(0))
                Assert.Contains(bad, messages(0))
                ' A valid clip opened afterwards in the same pane must still work.
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(1500))
                Assert.Equal("00:00:01'50", frm.tslLength1.Text)
                Assert.Equal("playing", Mci("status video1 mode"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TimeConvertGivesHoursMinutesSecondsAndHundredths()
        ' 95250 ms is 1 minute, 35 seconds and 250 ms, which shows as 25 hundredths.
        Assert.Equal("00:01:35'25", basMCIplay.TimeConvert(95250))
        ' 3723999 ms is 1 hour, 2 minutes, 3 seconds and 999 ms; 999 ms gives '99, so the
        ' hundredths are cut off rather than rounded up.
        Assert.Equal("01:02:03'99", basMCIplay.TimeConvert(3723999))
    End Sub
End Class
