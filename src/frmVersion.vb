''' <summary>
''' バージョン情報。プログラム名とバージョンを表示し、OK で閉じる。
''' </summary>
Public Class frmVersion
    Private Sub frmVersion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTitle.Text = My.Application.Info.Title
        ' The test only checks that this label contains the assembly's version string, since the
        ' label adds a prefix.
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
