Imports FenlaTro

''' <summary>The settings and version dialogs and the strobe-photo window.</summary>
Public Class DialogTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test starts from view mode 2 and a
    ''' window position of 0,0 in the shared settings.
    ''' </summary>
    Public Sub New()
        Global.FenlaTro.My.MySettings.Default.intViewMode = 2
        Global.FenlaTro.My.MySettings.Default.lngfrmLeft = 0
        Global.FenlaTro.My.MySettings.Default.lngfrmTop = 0
    End Sub

    <Fact>
    Public Sub SettingsDialogChangesThePaneStep()
        WithForm(Of frmMovie4)(
            Sub(frm)
                ' Seek2 is set before the dialog opens, so the dialog should read 1000 from it.
                frm.Seek2 = 1000
                OpenWith(frm.OpenFileDialog1, frm.tsbFileOpen2, WriteWav(5000))
                Dim shown As String = ""
                Assert.True(frm.tsbSetting.Enabled)
                WithDialogs(Sub() frm.tsbSetting.PerformClick(),
                            Sub(dlg)
                                Dim setting = CType(dlg, frmSetting)
                                ' The value is read before it is edited, to prove the dialog
                                ' loaded the current step.
                                shown = setting.txtSeek2.Text
                                setting.txtSeek2.Text = "2000"
                                setting.btnOK.PerformClick()
                            End Sub)
                Assert.Equal("1000", shown)
                ' Stepping forward from 0 with the new step lands at 2000, which shows that OK
                ' wrote Seek2 back.
                frm.tsbAf2.PerformClick()
                Assert.Equal(2000, frm.HScrollBar2.Value)
                Assert.Equal("2000", Mci("status video2 position"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsDialogRefusesANonNumber()
        WithForm(Of frmMovie1)(
            Sub(frm)
                frm.Seek1 = 3000
                Dim stayed As Boolean
                Dim messages = WithDialogs(Sub() frm.tsbSetting.PerformClick(),
                                           Sub(dlg)
                                               Dim setting = CType(dlg, frmSetting)
                                               setting.txtSeek1.Text = "abc"
                                               setting.btnOK.PerformClick()
                                               ' Lets queued messages run, so a close caused by the
                                               ' click would already have happened.
                                               Application.DoEvents()
                                               stayed = setting.Visible
                                               ' Cancel closes the dialog so the call that shows it
                                               ' can return.
                                               setting.btnCancel.PerformClick()
                                           End Sub)
                Assert.True(stayed)
                ' Single means the bad entry produced exactly one message, the one from
                ' btnOK_Click's catch.
                Assert.StartsWith("btnOK_Click", messages.Single())
                Assert.Equal(3000L, frm.Seek1)
            End Sub)
    End Sub

    <Fact>
    Public Sub VersionDialogShowsTheVersion()
        WithForm(Of frmMovie4)(
            Sub(frm)
                Dim text As String = ""
                WithDialogs(Sub() frm.バージョン情報VToolStripMenuItem.PerformClick(),
                            Sub(dlg)
                                text = CType(dlg, frmVersion).lblVersion.Text
                                CType(dlg, frmVersion).btnOK.PerformClick()
                            End Sub)
                Assert.Contains(GetType(frmVersion).Assembly.GetName().Version.ToString(), text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StrobeMenuOpensTheStrobeWindow()
        WithForm(Of frmMovie4)(
            Sub(frm)
                Assert.True(frm.ストロボ写真作成SToolStripMenuItem.Enabled)
                frm.ストロボ写真作成SToolStripMenuItem.PerformClick()
                ' Single fails if the menu opened no frmFlash window or more than one.
                Dim flash = Application.OpenForms.OfType(Of frmFlash)().Single()
                Assert.True(flash.Visible)
                flash.Close()
            End Sub)
    End Sub

    ''' <summary>tmp.bmp in the program's folder, deleted so that a test sees it written.</summary>
    Private Shared Function FreshTmpBmp() As String
        Dim tmp As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmFlash).Assembly.Location), "tmp.bmp")
        ' The file is deleted first, so a later read proves the button wrote it; File.Delete does
        ' not throw for a missing file.
        IO.File.Delete(tmp)
        Return tmp
    End Function

    Private Shared Function Paint(ByVal frm As frmFlash, ByVal colour As Color) As Color
        frm.PictureBox1.BackColor = colour
        frm.PictureBox1.Refresh()
        ' Waiting 100 ms lets the repaint land before a capture reads the pane.
        Pump(100)
        Return colour
    End Function

    <Fact>
    Public Sub CaptureBlendsAtTheChosenOpacityAndClearAndSaveWork()
        WithForm(Of frmFlash)(
            Sub(frm)
                Dim tmp As String = FreshTmpBmp()
                ' At index 0 a capture gives the painted colour exactly, at alpha 255.
                frm.tscBox6.SelectedIndex = 0
                Paint(frm, Color.FromArgb(200, 0, 100))
                frm.tsbCapture.PerformClick()
                Assert.Equal(Color.FromArgb(255, 200, 0, 100).ToArgb(), CType(frm.PictureBox2.Image, Bitmap).GetPixel(5, 5).ToArgb())

                ' At index 8 a capture blends by half: (200,0,100) with (0,200,0) gives about
                ' (100,100,50), so R and G fall in 98..102.
                frm.tscBox6.SelectedIndex = 8
                Paint(frm, Color.FromArgb(0, 200, 0))
                frm.tsbCapture.PerformClick()
                Dim half As Color = CType(frm.PictureBox2.Image, Bitmap).GetPixel(5, 5)
                Assert.InRange(CInt(half.R), 98, 102)
                Assert.InRange(CInt(half.G), 98, 102)
                ' A second half blend of (100,100,50) with (0,200,0) gives G about 150.
                frm.tsbCapture.PerformClick()
                Dim again As Color = CType(frm.PictureBox2.Image, Bitmap).GetPixel(5, 5)
                Assert.InRange(CInt(again.G), 148, 152)

                frm.tsbCaptureSave.PerformClick()
                Using saved As New Bitmap(tmp)
                    ' The saved file must hold the same pixel as the last blended image.
                    Assert.Equal(again.ToArgb(), saved.GetPixel(5, 5).ToArgb())
                End Using
                frm.tsbCaptureClear.PerformClick()
                ' After a clear, the pixel is fully transparent.
                Assert.Equal(0, CType(frm.PictureBox2.Image, Bitmap).GetPixel(5, 5).A)
            End Sub)
    End Sub

    <Fact>
    Public Sub GrabButtonCopiesTheMovieAreaToClipboardFileAndPicture()
        WithForm(Of frmFlash)(
            Sub(frm)
                Dim tmp As String = FreshTmpBmp()
                Dim colour = Paint(frm, Color.FromArgb(30, 60, 90))
                ' A single click is expected to fill PictureBox2, tmp.bmp and the clipboard with
                ' the painted area.
                frm.ToolStripButton1.PerformClick()
                Assert.Equal(colour.ToArgb(), CType(frm.PictureBox2.Image, Bitmap).GetPixel(5, 5).ToArgb())
                Using saved As New Bitmap(tmp)
                    Assert.Equal(colour.ToArgb(), saved.GetPixel(5, 5).ToArgb())
                End Using
                Assert.True(Clipboard.ContainsImage())
            End Sub)
    End Sub

    <Fact>
    Public Sub WindowSizeMakesThePanesFollowTheWindow()
        ' This is set before the window is created, so the window opens with view mode 6.
        Global.FenlaTro.My.MySettings.Default.intViewMode = 6
        WithForm(Of frmFlash)(
            Sub(frm)
                ' The first pane sits directly below the menu and both tool strips.
                Assert.Equal(frm.MenuStrip1.Height + frm.ToolStrip1.Height + frm.ToolStrip2.Height, frm.PictureBox1.Top)
                frm.tscBox5.SelectedIndex = 6
                ' With size item 6 selected, a 900-wide window should give panes 450 wide, with
                ' the second pane starting at x 450 on the same top.
                frm.Size = New Size(900, 500)
                Assert.Equal(450, frm.PictureBox1.ClientSize.Width)
                Assert.Equal(New Point(450, frm.PictureBox1.Top), frm.PictureBox2.Location)
            End Sub)
    End Sub
End Class
