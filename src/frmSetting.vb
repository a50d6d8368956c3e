''' <summary>
''' 巻戻し・早送りの移動量(ミリ秒)の設定画面。メイン画面の Seek1～SeekN を表示し、OK で書き戻す。
''' メイン画面は最初に開いたフォーム(OpenForms(0))で、持たない SeekN の欄は隠す。
''' </summary>
Public Class frmSetting
    ''' <summary>
    ''' Set from Application.OpenForms(0) each time the dialog becomes visible, so btnOK_Click
    ''' depends on the dialog having been shown first.
    ''' </summary>
    Private l_frmMain As Form
    ''' <summary>
    ''' Element n-1 holds the box for Seek n; this array is filled only in VisibleChanged.
    ''' </summary>
    Private l_txtSeek() As TextBox

    Private Function HasSeek(ByVal intNo As Integer) As Boolean
        ' Uses reflection on the main form's runtime type, so a window with no public SeekN
        ' property gets that row hidden and never read or written.
        Return l_frmMain.GetType().GetProperty("Seek" & intNo) IsNot Nothing
    End Function

    '表示のたびにメイン画面の現在値を読む
    Private Sub frmSetting_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Dim lblSeek() As Label = {lblSeek1, lblSeek2, lblSeek3, lblSeek4}
        Try
            ' Hiding the dialog raises this event too; returning here keeps a hide from re-reading
            ' the main form.
            If Not Me.Visible Then Exit Sub
            l_frmMain = Application.OpenForms(0)
            l_txtSeek = New TextBox() {txtSeek1, txtSeek2, txtSeek3, txtSeek4}
            For intNo As Integer = 1 To 4
                Dim blnSeek As Boolean = HasSeek(intNo)
                lblSeek(intNo - 1).Visible = blnSeek
                l_txtSeek(intNo - 1).Visible = blnSeek
                ' CallByName returns an Object that is converted to text, so Seek2 = 1000 shows
                ' "1000".
                If blnSeek Then l_txtSeek(intNo - 1).Text = CallByName(l_frmMain, "Seek" & intNo, CallType.Get)
            Next
        Catch ex As Exception
            MessageBox.Show("frmSetting" & vbCrLf & ex.Message)
        End Try
    End Sub

    '数値でない値はメッセージを出して画面に残る
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An upper bound of 3 gives four slots, one per SeekN.
        Dim lngSeek(3) As Long
        Try
            ' Every visible box is converted before any property is written, so one entry such as
            ' "abc" makes CLng throw and leaves all SeekN values unchanged.
            For intNo As Integer = 1 To 4
                If HasSeek(intNo) Then lngSeek(intNo - 1) = CLng(l_txtSeek(intNo - 1).Text)
            Next
            For intNo As Integer = 1 To 4
                If HasSeek(intNo) Then CallByName(l_frmMain, "Seek" & intNo, CallType.Let, lngSeek(intNo - 1))
            Next
            ' This is reached only when every write succeeded; on an exception DialogResult stays
            ' unset and the dialog stays open.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("btnOK_Click" & vbCrLf & ex.Message)
        End Try
    End Sub
End Class
