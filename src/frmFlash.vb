' Plays one video file in the left pane and builds a layered still picture in the right pane from
' screen captures of that video. Playback runs through text commands sent with mSendString and the
' m-helpers to the alias video1, which is bound to PictureBox1's window handle. The player's time
' format is set to milliseconds, so its length and positions map straight onto HScrollBar1, and
' Timer1 keeps the bar in step while l_blnMovie1 is true. ResizeEvents2 sizes both panes from
' tscBox5 and replaces oldBmp. oldBmp is the composite that tsbCapture blends each new capture
' into, at the opacity picked in tscBox6.
Imports System.IO
Imports System.Drawing.Imaging
Public Class frmFlash
    ''' <summary>
    ''' Screen position of the client origin, recomputed before each use; it feeds the title bar
    ''' text and ToolStripButton1's screen copy.
    ''' </summary>
    Dim l_pntScreenPoint As Point
    ''' <summary>
    ''' Never assigned, so it keeps its default (0,0), and PointToScreen on it gives the screen
    ''' position of the form's client top-left corner.
    ''' </summary>
    Dim l_pntClientPoint As Point
    ''' <summary>
    ''' Height of the menu and the two tool strips, set by ResizeEvents2; both picture boxes sit
    ''' this far below the client top.
    ''' </summary>
    Dim l_lngViewTop As Long
    ''' <summary>
    ''' Width of one pane. In fixed modes the client area is twice this wide, and PictureBox2 starts
    ''' at this x.
    ''' </summary>
    Dim l_lngViewWidth As Long
    ''' <summary>
    ''' Height of each pane, also sent as the video destination height.
    ''' </summary>
    Dim l_lngViewHeight As Long
    Dim l_lngLength1 As Long

    ''' <summary>
    ''' True while the video is meant to be playing. Timer1_Tick reads the player position only when
    ''' it is set, and each transport handler sets or clears it before calling TimerSet.
    ''' </summary>
    Dim l_blnMovie1 As Boolean
    ''' <summary>
    ''' True only in Window Size mode. frmFlash_Resize reruns ResizeEvents2 only while it is set,
    ''' and ResizeEvents2 leaves the form size alone when it is set.
    ''' </summary>
    Dim l_blnResize As Boolean
    ''' <summary>
    ''' Composite of captures shown in PictureBox2. ResizeEvents2 and tsbCaptureClear replace it,
    ''' and tsbCapture draws onto it.
    ''' </summary>
    Dim oldBmp As Image

    '新ビュー
    Dim l_lngSeek1 As Long
    Dim l_lngSeek2 As Long
    Dim l_lngSeek3 As Long
    Dim l_lngSeek4 As Long

    Dim l_intViewMode As Integer
    Private Sub FormInitialize()
        Try
            tsbFileOpen1.Tag = 1
            tsbFF1.Tag = 1
            tsbBe1.Tag = 1
            tsbAf1.Tag = 1
            tsbREW1.Tag = 1
            tsbPlay1.Tag = 1
            tsbPause1.Tag = 1
            ' Kept hidden; tsbPlay1_Click already toggles between playing and paused.
            tsbPause1.Visible = False
            tsbStop1.Tag = 1

            HScrollBar1.Tag = 1


            l_blnResize = False

            tsbFileOpen1.Image = ImageList1.Images.Item("openfolder")

            tsbFF1.Image = ImageList1.Images.Item("previous")
            tsbBe1.Image = ImageList1.Images.Item("xrewind10s")
            tsbAf1.Image = ImageList1.Images.Item("forward10s")
            tsbREW1.Image = ImageList1.Images.Item("xnext")


            tsbPlay1.Image = ImageList1.Images.Item("play")
            tsbPause1.Image = ImageList1.Images.Item("pause")
            tsbStop1.Image = ImageList1.Images.Item("stop")

            tsbCapture.Image = ImageList1.Images.Item("camera.png")
            tsbCaptureClear.Image = ImageList1.Images.Item("bin.png")
            tsbCaptureSave.Image = ImageList1.Images.Item("disk.png")

        Catch ex As Exception
            MessageBox.Show("Init" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub frmFlash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FormInitialize()

        ' ResizeEvents2 compares strCode with "0" through "6", so these codes must stay in
        ' step with its Select Case.
        tscBox5.Items.Add(New ComboItem("240×136", 0))
        tscBox5.Items.Add(New ComboItem("240×180", 1))
        tscBox5.Items.Add(New ComboItem("320×180", 2))
        tscBox5.Items.Add(New ComboItem("320×240", 3))
        tscBox5.Items.Add(New ComboItem("480×272", 4))
        tscBox5.Items.Add(New ComboItem("480×320", 5))
        tscBox5.Items.Add(New ComboItem("Window Size", 6))

        tscBox6.Items.Add(New ComboItem("100%", 1.0!))
        tscBox6.Items.Add(New ComboItem("95%", 0.95!))
        tscBox6.Items.Add(New ComboItem("90%", 0.9!))
        tscBox6.Items.Add(New ComboItem("85%", 0.85!))
        tscBox6.Items.Add(New ComboItem("80%", 0.8!))
        tscBox6.Items.Add(New ComboItem("75%", 0.75!))
        tscBox6.Items.Add(New ComboItem("70%", 0.7!))
        tscBox6.Items.Add(New ComboItem("60%", 0.6!))
        tscBox6.Items.Add(New ComboItem("50%", 0.5!))
        tscBox6.Items.Add(New ComboItem("40%", 0.4!))
        tscBox6.Items.Add(New ComboItem("30%", 0.3!))
        tscBox6.Items.Add(New ComboItem("20%", 0.2!))
        tscBox6.Items.Add(New ComboItem("10%", 0.1!))

        ' Setting SelectedIndex raises tscBox5_SelectedIndexChanged, so ResizeEvents2 runs here,
        ' sizing the form and creating oldBmp before any capture can draw on it.
        tscBox5.SelectedIndex = My.Settings.intViewMode
        ' tsbCapture reads the selected opacity value afresh on every capture.
        tscBox6.SelectedIndex = 8 '50%
        tssLabel1.Text = "System Version " + Application.ProductVersion
        Me.Location = New Point(My.Settings.lngfrmLeft, My.Settings.lngfrmTop)
        l_lngSeek1 = My.Settings.lngSeek1
        l_intViewMode = My.Settings.intViewMode
        ' Shows the screen x and y of the video pane's top-left corner: the client origin plus the
        ' menu and both tool strip heights, the same offset ResizeEvents2 stores in l_lngViewTop.
        l_pntScreenPoint = Me.PointToScreen(l_pntClientPoint)
        Me.Text = "Mview41 " + CStr(l_pntScreenPoint.X) + "," + CStr(l_pntScreenPoint.Y + MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height)
        ToolStripStatusLabel1.Text = "UPDATE 2008/11/28"
    End Sub

    Private Sub tsbFileOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFileOpen1.Click
        Dim strAlias As String = New String("")
        Dim strFile As String = ""
        Dim strName As String = ""
        Dim lngLength As Long = 0
        Dim tslLabelLength As ToolStripLabel = Nothing
        Dim tslLabelName As ToolStripLabel = Nothing
        Dim hsbCurrent As HScrollBar = Nothing

        Try

            strAlias = ""
            strFile = ""
            lngLength = 0
            tslLabelLength = Nothing
            tslLabelName = Nothing
            hsbCurrent = Nothing

            ' Cancel leaves any video already open untouched.
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            strAlias = "video1"
            tslLabelLength = tslLength1
            hsbCurrent = HScrollBar1
            l_blnMovie1 = True
            tslLabelName = tslName1

            strFile = OpenFileDialog1.FileName
            strName = IO.Path.GetFileName(strFile)

            ' Stop and close first, so a previous file under the same alias is released before
            ' video1 is reused.
            Call mStop(strAlias)
            Call mClose(strAlias)
            ' Binds playback to PictureBox1's window, so frames are drawn inside that pane.
            Call MovieFileOpen(strFile, "video1", PictureBox1)
            ' Fits the picture to the pane size last set by ResizeEvents2.
            Call mSendString("put " & strAlias & " destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)
            ' Milliseconds keep the player's length and position in the same unit as HScrollBar1,
            ' TimeConvert and l_lngSeek1.
            Call mSendString("set " & strAlias & " time format milliseconds")
            lngLength = mGetLengthNum(strAlias)


            tslLabelLength.Text = TimeConvert(lngLength)
            hsbCurrent.Minimum = 0
            ' A 95000 ms clip gives a bar from 0 to 95000, where each arrow click or page step
            ' moves one second. At 1000 ms or less the bar keeps its own step sizes.
            hsbCurrent.Maximum = lngLength
            If lngLength > 1000 Then
                hsbCurrent.LargeChange = 1000
                hsbCurrent.SmallChange = 1000
            End If

            Call mSendString("play " & strAlias)
            tslLabelName.Text = strName

            ' l_blnMovie1 was set above, so this enables Timer1 for the playback just started.
            Call TimerSet()

        Catch ex As Exception
            MessageBox.Show("tsbFileOpen" + Chr(13) + Chr(10) + ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Same as MovieFileOpen, but binds the video to the form's own window instead of a picture
    ''' box; it returns an empty string.
    ''' </summary>
    Private Function MovieFileOpen2(ByVal strFilename As String, ByVal strAlias As String) As String
        MovieFileOpen2 = ""
        Try
            Call mOpen(strFilename, strAlias)
            Call mSendString("window " & strAlias & " handle " & Me.Handle.ToString())
        Catch ex As Exception
            MessageBox.Show("MovieFileOpen2" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only ever switches Timer1 on and never disables it. After the first play the timer keeps
    ''' ticking, and while paused it just refreshes the labels.
    ''' </summary>
    Private Sub TimerSet()
        If l_blnMovie1 Then
            Timer1.Enabled = True
        Else
        End If

    End Sub

    ''' <summary>
    ''' While playing, the bar follows the player's position. While paused, the bar keeps its value,
    ''' and that value is where the next play starts.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If l_blnMovie1 Then
            HScrollBar1.Value = mGetPositionNum("video1")
            tsbPlay1.Image = ImageList1.Images.Item("play")
        Else
            tsbPlay1.Image = ImageList1.Images.Item("pause")
        End If

        tslPosition1.Text = TimeConvert(HScrollBar1.Value)
        tssLabel2.Text = TimeString

    End Sub

    ''' <summary>
    ''' Pauses and moves only the bar to 0. Setting Value from code does not raise Scroll, so no
    ''' seek is sent, but the next play starts from the bar's value, that is, from the start.
    ''' </summary>
    Private Sub tsbFF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFF1.Click
        '早送り
        Try
            Dim strAlias As String = ""
            Dim hsbCurrent As HScrollBar = Nothing

            strAlias = ""
            hsbCurrent = Nothing

            strAlias = "video1"
            hsbCurrent = HScrollBar1

            l_blnMovie1 = False
            Call mPause(strAlias)
            hsbCurrent.Value = 0

            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbFF" + Chr(13) + Chr(10) + ex.Message)
        End Try



    End Sub

    Private Sub tsbBe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBe1.Click
        '巻き戻し
        Try
            l_blnMovie1 = False
            ' The button's Tag arrives as intMode; "-" makes the step backward.
            Call SeekSeek(sender.tag, "-")
            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbBe1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the bar by l_lngSeek1 back for "-", forward for "+", or not at all for any other sign,
    ''' then pauses the player and seeks it to the bar's value. With the bar at 5000, a 10000 step
    ''' and "-", the sum is -5000, which ends up at 0.
    ''' </summary>
    Public Sub SeekSeek(ByVal intMode As Integer, ByVal strPM As String)
        'シーク
        Dim strAlias As String = ""
        Dim hsbCurrent As HScrollBar = Nothing
        Dim tslLabel As ToolStripLabel = Nothing
        Try

            Dim lngSeek1 As Long

            strAlias = ""
            hsbCurrent = Nothing
            tslLabel = Nothing

            If strPM = "-" Then
                lngSeek1 = l_lngSeek1 * -1
            ElseIf strPM = "+" Then
                lngSeek1 = l_lngSeek1
            Else
                lngSeek1 = 0
            End If

            strAlias = "video1"

            ' A result outside 0..Maximum stops at that end.
            HScrollBar1.Value = Math.Min(Math.Max(HScrollBar1.Value + lngSeek1, HScrollBar1.Minimum), HScrollBar1.Maximum)
            hsbCurrent = HScrollBar1
            tslLabel = tslPosition1
            ' Each caller here clears l_blnMovie1 first, so pausing leaves the video still at the
            ' new position and the timer no longer moves the bar.
            Call mPause(strAlias)
            tslLabel.Text = TimeConvert(hsbCurrent.Value)
            Call mSeek(hsbCurrent.Value, strAlias)

        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    Private Sub tsbAf1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAf1.Click
        '前送り

        Try
            l_blnMovie1 = False
            Call SeekSeek(sender.tag, "+")
            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Like tsbFF1, it pauses and returns only the bar to 0, so the next play starts from the
    ''' beginning.
    ''' </summary>
    Private Sub tsbREW1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbREW1.Click

        Try
            Dim strAlias As String = ""
            Dim hsbCurrent As HScrollBar = Nothing

            strAlias = ""
            hsbCurrent = Nothing

            strAlias = "video1"

            l_blnMovie1 = False

            hsbCurrent = HScrollBar1
            Call mPause(strAlias)
            hsbCurrent.Value = 0

            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbREW1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Always pauses first. If it was playing it stays paused; otherwise it resumes from the bar's
    ''' current value, so a seek or bar reset made while paused decides where play restarts.
    ''' </summary>
    Private Sub tsbPlay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPlay1.Click
        Try
            Dim strAlias As String = ""
            Dim hsbCurrent As HScrollBar = Nothing

            strAlias = ""
            hsbCurrent = Nothing

            strAlias = "video1"
            hsbCurrent = HScrollBar1
            Call mPause(strAlias)
            If l_blnMovie1 Then
                l_blnMovie1 = False
            Else
                l_blnMovie1 = True
                Call mPlay(strAlias, hsbCurrent.Value, "")
            End If

            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbFF" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    Private Sub tsbPause1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPause1.Click
        Try
            Dim strAlias As String = ""

            strAlias = ""

            strAlias = "video1"
            l_blnMovie1 = False
            Call mPause(strAlias)

            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbPause" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Stops and resets the bar to 0. SeekSeek with a zero step then pauses the player and seeks it
    ''' to 0 as well.
    ''' </summary>
    Private Sub tsbStop1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStop1.Click
        '停止
        Try
            Dim strAlias As String = ""
            Dim hsbCurrent As HScrollBar = Nothing

            strAlias = ""
            hsbCurrent = Nothing

            strAlias = "video1"
            l_blnMovie1 = False
            hsbCurrent = HScrollBar1
            Call mStop(strAlias)
            hsbCurrent.Value = 0

            Call SeekSeek(sender.tag, "0")
            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbStop1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    Private Sub tslLength1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tslLength1.Click
    End Sub

    ''' <summary>
    ''' Any user movement of the bar pauses the video and seeks it to the bar's new value through
    ''' SeekSeek with a zero step.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        Try
            l_blnMovie1 = False

            Call SeekSeek(sender.tag, "0")
            Call TimerSet()
        Catch ex As Exception
            MessageBox.Show("HScrollBar1_Scroll" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the title's screen coordinates current as the form moves.
    ''' </summary>
    Private Sub frmFlash_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        l_pntScreenPoint = Me.PointToScreen(l_pntClientPoint)
        Me.Text = "Mview41 " + CStr(l_pntScreenPoint.X) + "," + CStr(l_pntScreenPoint.Y + MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height)
    End Sub

    Private Sub tscBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscBox5.Click
    End Sub

    Private Sub tscBox5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscBox5.SelectedIndexChanged
        Try
            Call ResizeEvents2(DirectCast(tscBox5.SelectedItem, ComboItem).strCode)
        Catch ex As Exception
            MessageBox.Show("tscBox5_SelectedIndexChanged" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the pane size from the mode code, rescales the video, places the two picture boxes side
    ''' by side under the tool strips, and recreates the capture bitmap. An unknown code keeps the
    ''' previous pane size.
    ''' </summary>
    Public Sub ResizeEvents2(ByVal strMode As String)

        Try
            l_blnResize = False

            Select Case strMode
                Case "0"
                    l_lngViewWidth = 240
                    l_lngViewHeight = 136
                Case "1"
                    l_lngViewWidth = 240
                    l_lngViewHeight = 180
                Case "2"
                    l_lngViewWidth = 320
                    l_lngViewHeight = 180
                Case "3"
                    l_lngViewWidth = 320
                    l_lngViewHeight = 240
                Case "4"
                    l_lngViewWidth = 480
                    l_lngViewHeight = 272
                Case "5"
                    l_lngViewWidth = 480
                    l_lngViewHeight = 320

                ' Window Size mode: the panes follow the form and the form is not resized.
                Case "6"
                    l_blnResize = True
                    ' Uses the outer form size, borders included. A 1000×700 form with 25-pixel
                    ' tool strips, a 24-pixel menu and a 22-pixel status strip gives panes of 500
                    ' by 700-75-24-22 = 579.
                    l_lngViewWidth = CLng(Me.Width / 2)
                    l_lngViewHeight = CLng(Me.Height - ToolStrip1.Height * 3 - MenuStrip1.Height - StatusStrip1.Height)
            End Select


            ' Sent on every resize so an open video is rescaled to the new pane size.
            Call mSendString("put video1 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)

            Call mSendString("put video2 destination  at 0 0 " & l_lngViewWidth & " " & l_lngViewHeight)

            l_lngViewTop = MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height
            If l_blnResize Then
            Else
                ' In fixed modes the client area fits two panes exactly: mode 3 with a 74-pixel
                ' top and a 22-pixel status strip gives 640×336. The Resize event this raises does
                ' nothing because l_blnResize is false, so ResizeEvents2 does not re-enter.
                Me.ClientSize = New Size(CInt(l_lngViewWidth * 2), CInt(l_lngViewTop + l_lngViewHeight + StatusStrip1.Height))
            End If

            PictureBox1.Location = New Point(0, CInt(l_lngViewTop))
            PictureBox2.Location = New Point(CInt(l_lngViewWidth), CInt(l_lngViewTop))

            PictureBox1.ClientSize = New Size(CInt(l_lngViewWidth), CInt(l_lngViewHeight))
            PictureBox2.ClientSize = New Size(CInt(l_lngViewWidth), CInt(l_lngViewHeight))
            ' Same size as PictureBox1, so captures land 1:1; a new 32bpp ARGB bitmap starts fully
            ' transparent. The previous one is released first.
            If oldBmp IsNot Nothing Then oldBmp.Dispose()
            oldBmp = New Bitmap(PictureBox1.Width, PictureBox1.Height, PixelFormat.Format32bppArgb)

            PictureBox2.Image = oldBmp

        Catch ex As Exception
            MessageBox.Show("ResizeEvents" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies whatever is on screen where PictureBox1 sits, taken as the client origin moved down
    ''' by l_lngViewTop. It puts that image on the clipboard, writes it to tmp.bmp beside the
    ''' program, and shows it in PictureBox2 in place of oldBmp without drawing on oldBmp.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim bmp As Bitmap

        bmp = New Bitmap(PictureBox1.Size.Width, PictureBox1.Size.Height)

        Using g As Graphics = Graphics.FromImage(bmp)

            l_pntScreenPoint = Me.PointToScreen(l_pntClientPoint)
            g.CopyFromScreen(l_pntScreenPoint.X, l_pntScreenPoint.Y + l_lngViewTop, 0, 0, PictureBox1.Size, CopyPixelOperation.SourceCopy)
            My.Computer.Clipboard.SetImage(bmp)
            bmp.Save(Path.Combine(My.Application.Info.DirectoryPath, "tmp.bmp"), System.Drawing.Imaging.ImageFormat.Bmp)

            PictureBox2.Image = bmp


        End Using

    End Sub

    ''' <summary>
    ''' Opens the file under the alias and binds its display to the given picture box's window
    ''' handle. It returns an empty string and reports errors in a message box.
    ''' </summary>
    Private Function MovieFileOpen(ByVal strFilename As String, ByVal strAlias As String, ByVal picPicture As PictureBox) As String
        MovieFileOpen = ""
        Try
            Call mOpen(strFilename, strAlias)
            Call mSendString("window " & strAlias & " handle " & picPicture.Handle.ToString())
        Catch ex As Exception
            MessageBox.Show("MovieFileOpen" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies PictureBox1's on-screen area and blends it over oldBmp with its alpha scaled by the
    ''' tscBox6 value, so repeated captures layer into one picture. At 0.5 an opaque captured pixel
    ''' is drawn half transparent over what oldBmp already holds.
    ''' </summary>
    Private Sub tsbCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCapture.Click

        Dim g As Graphics
        Dim bmp As Bitmap
        Dim r As Rectangle

        bmp = New Bitmap(PictureBox1.Size.Width, PictureBox1.Size.Height, PixelFormat.Format32bppArgb)
        g = Graphics.FromImage(bmp)

        Try

            l_pntScreenPoint = Me.PointToScreen(l_pntClientPoint)
            r = Me.RectangleToScreen(PictureBox1.Bounds)
            g.CopyFromScreen(r.X, r.Y, 0, 0, r.Size)

            Dim cm As ColorMatrix = New ColorMatrix
            Dim gr As Graphics

            ' Red, green and blue pass through unchanged; only the alpha diagonal entry is scaled,
            ' and the fifth diagonal entry stays 1.
            cm.Matrix00 = 1.0F
            cm.Matrix11 = 1.0F
            cm.Matrix22 = 1.0F
            cm.Matrix33 = CSng(DirectCast(tscBox6.SelectedItem, ComboItem).strCode)
            cm.Matrix44 = 1.0F

            Dim ia As ImageAttributes = New ImageAttributes()
            ia.SetColorMatrix(cm)

            ' Needs oldBmp to exist, which ResizeEvents2 ensures from frmFlash_Load onwards.
            gr = Graphics.FromImage(oldBmp)

            gr.DrawImage(bmp, _
                        New Rectangle(0, 0, bmp.Width, bmp.Height), _
                        0, 0, bmp.Width, bmp.Height, _
                        GraphicsUnit.Pixel, ia)
            gr.Dispose()
            ia.Dispose()

            PictureBox2.Image = oldBmp
            PictureBox2.Refresh()

        Finally
            ' bmp can be released here because its pixels are already drawn into oldBmp.
            If Not g Is Nothing Then
                g.Dispose()
            End If
            bmp.Dispose()
        End Try

    End Sub

    Private Sub tsbCaptureClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCaptureClear.Click
        ' Starts a fresh, fully transparent composite the size of PictureBox1, dropping earlier
        ' captures.
        oldBmp = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        PictureBox2.Image = oldBmp
    End Sub

    Private Sub tsbCaptureSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCaptureSave.Click
        ' Writes the composite to the same tmp.bmp that ToolStripButton1 writes, overwriting it.
        oldBmp.Save(Path.Combine(My.Application.Info.DirectoryPath, "tmp.bmp"), System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

    ''' <summary>
    ''' Only Window Size mode follows the form. Each resize recomputes the panes and so replaces
    ''' oldBmp, dropping earlier captures.
    ''' </summary>
    Private Sub frmFlash_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If l_blnResize Then
                Call ResizeEvents2(DirectCast(tscBox5.SelectedItem, ComboItem).strCode)
            End If

        Catch ex As Exception
            MessageBox.Show("frmFlash_Resize" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub
End Class
