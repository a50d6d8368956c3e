''' <summary>
''' Plays one video file in a picture box under the alias "video1", with toolbar buttons to open,
''' play or pause, stop, jump to the start and step back or forward. Opening a file sets l_blnMovie1
''' and enables Timer1, whose ticks copy the playback position into HScrollBar1. The scroll bar
''' value, in milliseconds, is the shared position that every button and SeekSeek work from.
''' Stepping and scrolling pause playback and seek to the bar's value, and Play resumes from it. The
''' size combo box picks one of six view sizes, which ResizeEvents2 applies to the video
''' destination, the picture box and the form.
''' </summary>
Public Class frmMovie1
    Private l_pntScreenPoint As Point
    ''' <summary>
    ''' Never assigned, so it stays at (0,0), and PointToScreen gives the screen position of the
    ''' client area's top-left corner.
    ''' </summary>
    Private l_pntClientPoint As Point
    Private l_lngViewTop As Long
    Private l_lngViewWidth As Long
    Private l_lngViewHeight As Long
    Private l_lngLength1 As Long
    ''' <summary>
    ''' True while playback counts as running; Timer1_Tick reads the position and shows the pause
    ''' icon only while it is set.
    ''' </summary>
    Private l_blnMovie1 As Boolean
    ''' <summary>
    ''' Step size used by SeekSeek, in milliseconds once a file is open; it is loaded from settings
    ''' on Load and can be changed through Seek1.
    ''' </summary>
    Private l_lngSeek1 As Long
    Private l_lngSeek2 As Long
    Private l_lngSeek3 As Long
    Private l_lngSeek4 As Long
    Private l_intViewMode As Integer
#Region "ビデオ用"
    ''' <summary>
    ''' Each control gets Tag 1, and the handlers that pass sender.tag hand that value to SeekSeek
    ''' as intMode.
    ''' </summary>
    Private Sub FormInitialize()
        Try
            tsbFileOpen1.Tag = 1
            tsbFF1.Tag = 1
            tsbBe1.Tag = 1
            tsbAf1.Tag = 1
            tsbREW1.Tag = 1
            tsbPlay1.Tag = 1
            tsbPause1.Tag = 1
            ' The Pause button stays hidden; Play toggles instead, and the timer swaps its icon.
            tsbPause1.Visible = False
            tsbStop1.Tag = 1
            HScrollBar1.Tag = 1

            tsbFileOpen1.Image = ImageList1.Images.Item("openfolder")
            tsbFF1.Image = ImageList1.Images.Item("previous")
            tsbBe1.Image = ImageList1.Images.Item("xrewind10s")
            tsbAf1.Image = ImageList1.Images.Item("forward10s")
            tsbREW1.Image = ImageList1.Images.Item("xnext")
            tsbPlay1.Image = ImageList1.Images.Item("play")
            tsbPause1.Image = ImageList1.Images.Item("pause")
            tsbStop1.Image = ImageList1.Images.Item("stop")

        Catch ex As Exception
            MessageBox.Show("Init" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub
    Private Sub ToolStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub
    Private Sub frmMovie1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormInitialize()

        ' The items must exist before SelectedIndex is set below, and each code "0" to "5" is the
        ' value ResizeEvents2 matches to a width and height.
        tscBox5.Items.Add(New ComboItem("240×136", "0"))  '   ０
        tscBox5.Items.Add(New ComboItem("240×180", "1"))  '   １
        tscBox5.Items.Add(New ComboItem("320×180", "2"))  '   ２
        tscBox5.Items.Add(New ComboItem("320×240", "3"))  '   ３
        tscBox5.Items.Add(New ComboItem("480×272", "4"))  '   4
        tscBox5.Items.Add(New ComboItem("480×320", "5"))  '   5

        ' Setting SelectedIndex raises SelectedIndexChanged, so the view and form are sized from
        ' the saved mode here, before the saved location is applied.
        tscBox5.SelectedIndex = My.Settings.intViewMode

        tssLabel1.Text = "System Version " + Application.ProductVersion

        Me.Location = New Point(My.Settings.lngfrmLeft, My.Settings.lngfrmTop)


        Me.l_lngSeek1 = My.Settings.lngSeek1
        Me.l_intViewMode = My.Settings.intViewMode

        ' The title shows the client origin's X and its Y plus the menu and both toolbar heights,
        ' which is where the video area starts on screen; frmMovie1_Move repeats this.
        l_pntScreenPoint = Me.PointToScreen(Me.l_pntClientPoint)
        Me.Text = "Mview41 " + CStr(l_pntScreenPoint.X) + "," + CStr(l_pntScreenPoint.Y + MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height)


        ToolStripStatusLabel1.Text = "UPDATE 2008/11/28"

    End Sub
    Private Sub tsbFileOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFileOpen1.Click
        Dim strAlias As String
        Dim strBuf As String
        Dim strFilename As String
        Dim lngLength As Long
        Dim tslLength As ToolStripLabel = Nothing
        Dim tslName As ToolStripLabel = Nothing
        Dim HS As HScrollBar = Nothing

        Try
            strAlias = ""
            lngLength = 0
            tslLength = Nothing
            tslName = Nothing
            HS = Nothing

            If Me.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            strAlias = "video1"
            tslLength = Me.tslLength1
            HS = HScrollBar1
            l_blnMovie1 = True
            tslName = Me.tslName1
            strFilename = Me.OpenFileDialog1.FileName
            strBuf = System.IO.Path.GetFileName(strFilename)
            ' Stopping and closing the alias first lets the same "video1" name be opened again
            ' when a file is already loaded.
            mStop(strAlias)
            mClose(strAlias)
            MovieFileOpen(strFilename, "video1", PictureBox1)
            ' Uses the width and height from the current view mode, matching the PictureBox1
            ' client size that ResizeEvents2 set.
            mSendString("put " + strAlias + " destination  at 0 0 " + CStr(l_lngViewWidth) + " " + CStr(l_lngViewHeight))
            mSendString("set " + strAlias + " time format milliseconds")

            ' The length is read after the time format is set, so it is in milliseconds and
            ' becomes the bar maximum; a 90-second file gives Maximum 90000.
            lngLength = mGetLengthNum(strAlias)
            tslLength.Text = TimeConvert(lngLength)

            HS.Minimum = 0
            HS.Maximum = lngLength

            ' Clips of 1000 ms or less keep the default change amounts, while longer clips move
            ' one second per arrow or page click.
            If lngLength > 1000 Then
                HS.LargeChange = 1000
                HS.SmallChange = 1000
            End If

            mSendString("play " + strAlias)
            tslName.Text = strBuf
            ' l_blnMovie1 was set True above, so this turns Timer1 on.
            TimerSet()

        Catch ex As Exception
            MessageBox.Show("tsbFileOpen" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like MovieFileOpen but attaches the video to the form's own window handle instead of a
    ''' picture box, and it always returns an empty string.
    ''' </summary>
    Private Function MovieFileOpen2(ByVal strFilename As String, ByVal strAlias As String) As String
        Dim strBuf As String
        strBuf = ""
        Try
            mOpen(strFilename, strAlias)
            ' ウィンドウの設定。ハンドルを設定する
            mSendString("window " + strAlias + " handle " + Me.Handle.ToString)
        Catch ex As Exception
            MessageBox.Show("MovieFileOpen2" + Chr(13) + Chr(10) + ex.Message)
        End Try


        Return strBuf
    End Function
    ''' <summary>
    ''' Only ever turns the timer on and never off, so once started it keeps ticking, and the tick
    ''' handler puts the Play icon back when l_blnMovie1 is False.
    ''' </summary>
    Private Sub TimerSet()
        If l_blnMovie1 Then
            Timer1.Enabled = True
        Else
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If l_blnMovie1 Then
            ' While playing, the bar follows the player's position, and that value is what
            ' SeekSeek and Play start from after a pause.
            HScrollBar1.Value = mGetPositionNum("video1")
            tsbPlay1.Image = ImageList1.Images.Item("pause")
        Else
            tsbPlay1.Image = ImageList1.Images.Item("play")
        End If
        tslPosition1.Text = TimeConvert(HScrollBar1.Value)
        ' TimeString is the current system time, so the status bar doubles as a clock.
        tssLabel2.Text = TimeString
    End Sub
    Private Sub tsbFF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFF1.Click
        Try
            Dim strBuf As String = ""
            Dim HS As HScrollBar = Nothing
            strBuf = "video1"
            HS = HScrollBar1

            l_blnMovie1 = False
            mPause(strBuf)

            ' This moves only the bar; the video stays paused where it was until Play, which
            ' starts mPlay from this value of 0.
            HS.Value = 0
            TimerSet()

        Catch ex As Exception
            MessageBox.Show("tsbFF" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub

    Private Sub tsbBe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBe1.Click
        Try
            l_blnMovie1 = False
            ' sender.tag is the 1 stored by FormInitialize.
            SeekSeek(sender.tag, "-")
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbBe1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the bar by -l_lngSeek1, +l_lngSeek1 or 0 depending on strPM, clamps the result to the
    ''' bar's range, then pauses and seeks the video there. With the mode "0" it simply re-seeks to
    ''' the current bar value. intMode is not read.
    ''' </summary>
    Public Sub SeekSeek(ByVal intMode As Integer, ByVal strPM As String)
        Dim lngSeek1 As Long
        Dim strBuf As String = Nothing
        Dim HS As HScrollBar = Nothing
        Dim TSL As ToolStripLabel = Nothing

        Try
            strBuf = ""
            HS = Nothing
            TSL = Nothing

            If strPM = "-" Then
                lngSeek1 = l_lngSeek1 * -1
            ElseIf strPM = "+" Then
                lngSeek1 = l_lngSeek1
            Else
                lngSeek1 = 0
            End If

            strBuf = "video1"
            ' With the bar at 5000 and a step of 10000, "-" gives -5000, which is clamped to
            ' Minimum 0; "+" near the end is clamped to the length.
            Dim lngValue As Long = HScrollBar1.Value + lngSeek1
            If lngValue < HScrollBar1.Minimum Then lngValue = HScrollBar1.Minimum
            If lngValue > HScrollBar1.Maximum Then lngValue = HScrollBar1.Maximum
            HScrollBar1.Value = lngValue
            HS = HScrollBar1
            TSL = tslPosition1
            ' The shown callers all clear l_blnMovie1, so pausing here keeps the player in line
            ' with that state and the seek leaves it still at the new position.
            mPause(strBuf)
            TSL.Text = TimeConvert(HS.Value)
            mSeek(HS.Value, strBuf)
        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub
    Private Sub tsbAf1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAf1.Click
        Try
            l_blnMovie1 = False
            SeekSeek(sender.tag, "+")
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbAf1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub
    Private Sub tsbREW1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbREW1.Click
        Try
            Dim strBuf As String = ""
            Dim HS As HScrollBar = Nothing
            strBuf = "video1"
            l_blnMovie1 = False
            HS = HScrollBar1
            mPause(strBuf)
            HS.Value = 0
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbREW1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub

    Private Sub tsbPlay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPlay1.Click
        Try
            Dim strBuf As String = ""
            Dim HS As HScrollBar = Nothing
            strBuf = "video1"
            HS = HScrollBar1
            ' Always pausing first means the toggle starts from a known state, and resuming plays
            ' from the bar's value, which also picks up any seek or jump made while paused.
            mPause(strBuf)
            If l_blnMovie1 Then
                l_blnMovie1 = False
            Else
                l_blnMovie1 = True
                mPlay(strBuf, HS.Value, "")
            End If
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbFF" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub

    Private Sub tsbPause1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPause1.Click
        Try
            Dim strBuf As String = ""
            strBuf = "video1"
            l_blnMovie1 = False
            mPause(strBuf)
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbPause" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub

    Private Sub tsbStop1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStop1.Click
        Try
            Dim strBuf As String = ""
            Dim HS As HScrollBar = Nothing
            strBuf = "video1"
            l_blnMovie1 = False
            HS = HScrollBar1
            ' After stopping, setting the bar to 0 and calling SeekSeek with "0" pauses the video
            ' and seeks it back to the start.
            mStop(strBuf)
            HS.Value = 0
            SeekSeek(sender.tag, "0")

            TimerSet()
        Catch ex As Exception
            MessageBox.Show("tsbStop1_Click" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub
    Private Sub tslLength1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tslLength1.Click
    End Sub

    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        Try
            l_blnMovie1 = False
            ' Dragging the bar pauses playback and seeks to the new bar value; the user resumes
            ' with Play.
            SeekSeek(sender.tag, "0")
            TimerSet()
        Catch ex As Exception
            MessageBox.Show("HScrollBar1_Scroll" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub
    Private Sub frmMovie1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        l_pntScreenPoint = Me.PointToScreen(Me.l_pntClientPoint)
        Me.Text = "Mview41 " + CStr(l_pntScreenPoint.X) + "," + CStr(l_pntScreenPoint.Y + MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height)

    End Sub
    Private Sub tscBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscBox5.Click
    End Sub

    Private Sub tscBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscBox5.SelectedIndexChanged
        Try
            ' strCode holds the "0" to "5" codes added on Load.
            Call ResizeEvents2(CType(tscBox5.SelectedItem, ComboItem).strCode)

        Catch ex As Exception
            MessageBox.Show("tscBox5_SelectedIndexChanged" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Sub

    Sub ResizeEvents2(ByVal strMode As String)
        Try

            ' The string mode is compared with integer cases, so "3" matches Case 3; any other
            ' value keeps the previous size.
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


            mSendString("put " + "video1" + " destination  at 0 0 " + CStr(l_lngViewWidth) + " " + CStr(l_lngViewHeight))

            ' "video2" gets the same destination size as "video1".
            mSendString("put " + "video2" + " destination  at 0 0 " + CStr(l_lngViewWidth) + " " + CStr(l_lngViewHeight))

            l_lngViewTop = MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height
            ' The client width is twice the view width, and the height stacks the bars, the view
            ' and the status bar; for example, mode 3 gives a width of 640 and a height of the bar
            ' heights plus 240 plus the status strip.
            Me.ClientSize = New System.Drawing.Size(l_lngViewWidth * 2, l_lngViewTop + l_lngViewHeight + StatusStrip1.Height)

            PictureBox1.Location = New System.Drawing.Point(0, l_lngViewTop)
            PictureBox1.ClientSize = New System.Drawing.Size(l_lngViewWidth, l_lngViewHeight)


        Catch ex As Exception
            MessageBox.Show("ResizeEvents" + Chr(13) + Chr(10) + ex.Message)
        End Try

    End Sub
#End Region
    ''' <summary>
    ''' Opens the file under the alias and tells the player to draw into the given picture box's
    ''' window. It always returns an empty string, and errors are shown rather than thrown, so the
    ''' caller goes on sending commands.
    ''' </summary>
    Private Function MovieFileOpen(ByVal strFilename As String, ByVal strAlias As String, ByVal picPicture As System.Windows.Forms.PictureBox) As String
        Dim strBuf As String
        strBuf = ""
        Try
            mOpen(strFilename, strAlias)
            ' ウィンドウの設定。ハンドルを設定する
            mSendString("window " + strAlias + " handle " + picPicture.Handle.ToString)
        Catch ex As Exception
            MessageBox.Show("MovieFileOpen" + Chr(13) + Chr(10) + ex.Message)
        End Try
        Return strBuf
    End Function

    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        ' The menu item reuses the toolbar button's click path.
        tsbFileOpen1.PerformClick()
    End Sub

    Private Sub tsbSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSetting.Click
        frmSetting.ShowDialog()
    End Sub

    ''' <summary>
    ''' The property is untyped, so it is declared as Object; it reads and writes the step that
    ''' SeekSeek uses.
    ''' </summary>
    Public Property Seek1()
        Get
            Return l_lngSeek1
        End Get
        Set(ByVal value)

            l_lngSeek1 = value

        End Set
    End Property
    Public Property Seek2()
        Get
            Return l_lngSeek2
        End Get
        Set(ByVal value)
            l_lngSeek2 = value
        End Set
    End Property
    Public Property Seek3()
        Get
            Return l_lngSeek3
        End Get
        Set(ByVal value)
            l_lngSeek3 = value
        End Set
    End Property
    Public Property Seek4()
        Get
            Return l_lngSeek4
        End Get
        Set(ByVal value)
            l_lngSeek4 = value
        End Set
    End Property

End Class
