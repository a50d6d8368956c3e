Imports FenlaTro

''' <summary>The main windows open as the start makes them, and closing one saves its state.</summary>
Public Class StartTests
    ''' <summary>
    ''' The shared settings object: each test writes into it before creating a window and reads it
    ''' back after closing one.
    ''' </summary>
    Private ReadOnly settings As Global.FenlaTro.My.MySettings = Global.FenlaTro.My.MySettings.Default

    <Fact>
    Public Sub Movie4OpensWithSizeListAndSavedSizePositionAndSteps()
        ' View mode 3 should select 320×240, position the window at 20,30 and load Seek3 from
        ' lngSeek3.
        settings.intViewMode = 3 : settings.lngfrmLeft = 20 : settings.lngfrmTop = 30 : settings.lngSeek3 = 3000
        WithForm(Of frmMovie4)(
            Sub(frm)
                Assert.Equal(8, frm.tscBox5.Items.Count)
                Assert.Equal("320×240", frm.tscBox5.SelectedItem.ToString())
                For Each pic In {frm.PictureBox1, frm.PictureBox2, frm.PictureBox3, frm.PictureBox4}
                    Assert.Equal(New Size(320, 240), pic.Size)
                Next
                ' The four panes form a 2×2 grid, so pane 4 sits 320 to the right of and 240 below
                ' pane 1.
                Assert.Equal(New Point(320, frm.PictureBox1.Top + 240), frm.PictureBox4.Location)
                Assert.Equal(New Point(20, 30), frm.Location)
                Assert.Equal(3000L, frm.Seek3)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavedFreeSizeIsRestoredWithPositionAndSteps()
        ' View mode 99 should fall back to the free size without a message, while position and
        ' steps still load.
        settings.intViewMode = 99 : settings.lngfrmLeft = 40 : settings.lngfrmTop = 50 : settings.lngSeek2 = 2500
        Dim check = Sub(frm As Form, sizes As ToolStripComboBox, seek2 As Object)
                        Assert.Equal("フリーサイズ", sizes.SelectedItem.ToString())
                        Assert.Equal(New Point(40, 50), frm.Location)
                        Assert.Equal(2500L, seek2)
                    End Sub
        ' Assert.Empty requires that neither window type raised a message while opening.
        Assert.Empty(WithDialogs(Sub() WithForm(Of frmMovie4)(Sub(frm) check(frm, frm.tscBox5, frm.Seek2))))
        Assert.Empty(WithDialogs(Sub() WithForm(Of frmMovie2)(Sub(frm) check(frm, frm.tscBox5, frm.Seek2))))
    End Sub

    <Fact>
    Public Sub Movie2OpensWithTwoPanesSideBySide()
        ' View mode 1 gives 240×180 panes, with the second pane to the right of the first.
        settings.intViewMode = 1
        WithForm(Of frmMovie2)(
            Sub(frm)
                Assert.Equal(8, frm.tscBox5.Items.Count)
                Assert.Equal(New Size(240, 180), frm.PictureBox2.Size)
                Assert.Equal(New Point(240, frm.PictureBox1.Top), frm.PictureBox2.Location)
            End Sub)
    End Sub

    <Fact>
    Public Sub Movie1OpensWithSixSizes()
        settings.intViewMode = 5
        ' This window type offers six sizes instead of eight, and view mode 5 gives a 480×320
        ' pane.
        WithForm(Of frmMovie1)(
            Sub(frm)
                Assert.Equal(6, frm.tscBox5.Items.Count)
                Assert.Equal(New Size(480, 320), frm.PictureBox1.ClientSize)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingMovie4SavesPositionAndStepsAndClosesClips()
        settings.intViewMode = 2
        ' Shown is used instead of WithForm, so the test closes the window itself and can check
        ' what closing saved.
        Dim frm As frmMovie4 = Shown(Of frmMovie4)()
        OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2000))
        frm.Location = New Point(50, 60)
        frm.Seek1 = 1500
        frm.Close()
        Assert.Equal(50L, settings.lngfrmLeft)
        Assert.Equal(60L, settings.lngfrmTop)
        Assert.Equal(1500L, settings.lngSeek1)
        ' An empty reply to the status query for video1 shows the clip was closed.
        Assert.Equal("", Mci("status video1 mode"))
    End Sub

    <Fact>
    Public Sub ClosingAfterALoadThatFailedStillSavesAndClosesClips()
        ' View mode 42 makes Form1_Load report exactly one message, yet the window must still open
        ' clips and save on close.
        settings.intViewMode = 42
        Dim frm4 As frmMovie4 = Nothing
        Assert.StartsWith("Form1_Load", WithDialogs(Sub() frm4 = Shown(Of frmMovie4)()).Single())
        OpenWith(frm4.OpenFileDialog1, frm4.tsbFileOpen1, WriteWav(2000))
        frm4.Seek1 = 1700
        ' Closing after the failed load must produce no message.
        Assert.Empty(WithDialogs(Sub() frm4.Close()))
        Assert.Equal(1700L, settings.lngSeek1)
        Assert.Equal("", Mci("status video1 mode"))

        ' Set again so the second window also starts with the value that makes its load fail.
        settings.intViewMode = 42
        Dim frm2 As frmMovie2 = Nothing
        Assert.StartsWith("Form1_Load", WithDialogs(Sub() frm2 = Shown(Of frmMovie2)()).Single())
        frm2.Seek2 = 1800
        Assert.Empty(WithDialogs(Sub() frm2.Close()))
        Assert.Equal(1800L, settings.lngSeek2)
    End Sub
End Class
