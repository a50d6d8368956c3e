Imports System.IO
Imports System.Reflection
Imports FenlaTro

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared steps of the tests: short WAV clips, pumping the message loop, raising protected
''' events, and closing the modal windows (file dialog, message box) that a click opens.
''' </summary>
Module TestHelpers

    ''' <summary>
    ''' The tests' own folder for clips: the file dialog lists it, and Mono's dialog can hang on
    ''' closing while it draws thumbnails of the pictures in a folder such as /tmp.
    ''' </summary>
    Function ClipPath(ByVal name As String) As String
        Return IO.Path.Combine(Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "fenlatro-tests")).FullName, name)
    End Function

    ''' <summary>A WAV file of the given length: 8000 Hz, 8 bit, mono, so 8 bytes per millisecond.</summary>
    Function WriteWav(ByVal ms As Integer) As String
        Dim path As String = ClipPath(ms & ".wav")
        Using w As New BinaryWriter(File.Create(path))
            Dim size As Integer = ms * 8
            w.Write("RIFF".ToCharArray()) : w.Write(36 + size) : w.Write("WAVE".ToCharArray())
            w.Write("fmt ".ToCharArray()) : w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1))
            w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(size) : w.Write(New Byte(size - 1) {})
        End Using
        Return path
    End Function

    Function Mci(ByVal command As String) As String
        Return basMCIplay.mSendString(command)
    End Function

    Sub Pump(ByVal ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    Function Shown(Of T As {Form, New})() As T
        Dim frm As New T
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Shows a new form, runs the test on it and closes it, as the user would.</summary>
    Sub WithForm(Of T As {Form, New})(ByVal test As Action(Of T))
        Dim frm As T = Shown(Of T)()
        Try
            test(frm)
        Finally
            frm.Close()
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>Calls a protected On... method of a control, as the user's action would.</summary>
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing) _
            .Invoke(target, New Object() {args})
    End Sub

    Sub Scroll(ByVal bar As ScrollBar, ByVal value As Integer)
        bar.Value = value
        GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {New ScrollEventArgs(ScrollEventType.ThumbPosition, value)})
    End Sub

    ''' <summary>
    ''' Runs the action; every modal window that opens meanwhile is answered (a file dialog with
    ''' Open, taking the FileName set before, or Cancel; message boxes are closed: again on each
    ''' tick, as an answer before the modal loop runs is lost) or handed once to onDialog. Returns
    ''' the texts of the message boxes.
    ''' </summary>
    Function WithDialogs(ByVal action As Action, Optional ByVal onDialog As Action(Of Form) = Nothing, Optional ByVal cancelFile As Boolean = False) As List(Of String)
        Dim messages As New List(Of String)
        Dim handled As New List(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not frm.Modal OrElse Not frm.Visible Then Continue For
                                   Dim text As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   If text IsNot Nothing AndAlso Not handled.Contains(frm) Then messages.Add(text.GetValue(frm))
                                   If frm.GetType().Assembly IsNot GetType(Form).Assembly Then
                                       If onDialog IsNot Nothing AndAlso Not handled.Contains(frm) Then frm.BeginInvoke(Sub() onDialog(frm))
                                   ElseIf text Is Nothing AndAlso frm.AcceptButton IsNot Nothing AndAlso Not cancelFile Then
                                       frm.AcceptButton.PerformClick()
                                   Else
                                       frm.Close()
                                   End If
                                   handled.Add(frm)
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
            ' Mono makes the opener the owner of each dialog; once the opener is gone, a dialog
            ' that still names it fails in its finalizer when the test domain unloads.
            For Each frm As Form In handled
                frm.Owner = Nothing
            Next
        End Try
        Return messages
    End Function

    ''' <summary>Opens a file through a form's open button and its file dialog.</summary>
    Function OpenWith(ByVal dialog As OpenFileDialog, ByVal button As ToolStripItem, ByVal path As String) As List(Of String)
        dialog.FileName = path
        Return WithDialogs(Sub() button.PerformClick())
    End Function

End Module
