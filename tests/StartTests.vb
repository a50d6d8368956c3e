Imports FenlaTro

''' <summary>The main windows open as the start makes them, and closing one saves its state.</summary>
Public Class StartTests
    Private ReadOnly settings As Global.FenlaTro.My.MySettings = Global.FenlaTro.My.MySettings.Default

    <Fact>
    Public Sub Movie4OpensWithSizeListAndSavedSizePositionAndSteps()
        settings.intViewMode = 3 : settings.lngfrmLeft = 20 : settings.lngfrmTop = 30 : settings.lngSeek3 = 3000
        WithForm(Of frmMovie4)(
            Sub(frm)
                Assert.Equal(8, frm.tscBox5.Items.Count)
                Assert.Equal("320×240", frm.tscBox5.SelectedItem.ToString())
                For Each pic In {frm.PictureBox1, frm.PictureBox2, frm.PictureBox3, frm.PictureBox4}
                    Assert.Equal(New Size(320, 240), pic.Size)
                Next
                Assert.Equal(New Point(320, frm.PictureBox1.Top + 240), frm.PictureBox4.Location)
                Assert.Equal(New Point(20, 30), frm.Location)
                Assert.Equal(3000L, frm.Seek3)
            End Sub)
    End Sub

    <Fact>
    Public Sub Movie2OpensWithTwoPanesSideBySide()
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
        WithForm(Of frmMovie1)(
            Sub(frm)
                Assert.Equal(6, frm.tscBox5.Items.Count)
                Assert.Equal(New Size(480, 320), frm.PictureBox1.ClientSize)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingMovie4SavesPositionAndStepsAndClosesClips()
        settings.intViewMode = 2
        Dim frm As frmMovie4 = Shown(Of frmMovie4)()
        OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen1, WriteWav(2000))
        frm.Location = New Point(50, 60)
        frm.Seek1 = 1500
        frm.Close()
        Assert.Equal(50L, settings.lngfrmLeft)
        Assert.Equal(60L, settings.lngfrmTop)
        Assert.Equal(1500L, settings.lngSeek1)
        Assert.Equal("", Mci("status video1 mode"))
    End Sub
End Class
