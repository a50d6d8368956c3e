<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetting
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSeek1 = New System.Windows.Forms.Label()
        Me.txtSeek1 = New System.Windows.Forms.TextBox()
        Me.lblSeek2 = New System.Windows.Forms.Label()
        Me.txtSeek2 = New System.Windows.Forms.TextBox()
        Me.lblSeek3 = New System.Windows.Forms.Label()
        Me.txtSeek3 = New System.Windows.Forms.TextBox()
        Me.lblSeek4 = New System.Windows.Forms.Label()
        Me.txtSeek4 = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblSeek1
        '
        Me.lblSeek1.AutoSize = True
        Me.lblSeek1.Location = New System.Drawing.Point(12, 18)
        Me.lblSeek1.Name = "lblSeek1"
        Me.lblSeek1.Size = New System.Drawing.Size(90, 12)
        Me.lblSeek1.Text = "Seek1 (ms)"
        '
        'txtSeek1
        '
        Me.txtSeek1.Location = New System.Drawing.Point(110, 15)
        Me.txtSeek1.Name = "txtSeek1"
        Me.txtSeek1.Size = New System.Drawing.Size(100, 19)
        Me.txtSeek1.TabIndex = 0
        '
        'lblSeek2
        '
        Me.lblSeek2.AutoSize = True
        Me.lblSeek2.Location = New System.Drawing.Point(12, 48)
        Me.lblSeek2.Name = "lblSeek2"
        Me.lblSeek2.Size = New System.Drawing.Size(90, 12)
        Me.lblSeek2.Text = "Seek2 (ms)"
        '
        'txtSeek2
        '
        Me.txtSeek2.Location = New System.Drawing.Point(110, 45)
        Me.txtSeek2.Name = "txtSeek2"
        Me.txtSeek2.Size = New System.Drawing.Size(100, 19)
        Me.txtSeek2.TabIndex = 1
        '
        'lblSeek3
        '
        Me.lblSeek3.AutoSize = True
        Me.lblSeek3.Location = New System.Drawing.Point(12, 78)
        Me.lblSeek3.Name = "lblSeek3"
        Me.lblSeek3.Size = New System.Drawing.Size(90, 12)
        Me.lblSeek3.Text = "Seek3 (ms)"
        '
        'txtSeek3
        '
        Me.txtSeek3.Location = New System.Drawing.Point(110, 75)
        Me.txtSeek3.Name = "txtSeek3"
        Me.txtSeek3.Size = New System.Drawing.Size(100, 19)
        Me.txtSeek3.TabIndex = 2
        '
        'lblSeek4
        '
        Me.lblSeek4.AutoSize = True
        Me.lblSeek4.Location = New System.Drawing.Point(12, 108)
        Me.lblSeek4.Name = "lblSeek4"
        Me.lblSeek4.Size = New System.Drawing.Size(90, 12)
        Me.lblSeek4.Text = "Seek4 (ms)"
        '
        'txtSeek4
        '
        Me.txtSeek4.Location = New System.Drawing.Point(110, 105)
        Me.txtSeek4.Name = "txtSeek4"
        Me.txtSeek4.Size = New System.Drawing.Size(100, 19)
        Me.txtSeek4.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(54, 135)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(135, 135)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        '
        'frmSetting
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(224, 170)
        Me.Controls.Add(Me.lblSeek1)
        Me.Controls.Add(Me.txtSeek1)
        Me.Controls.Add(Me.lblSeek2)
        Me.Controls.Add(Me.txtSeek2)
        Me.Controls.Add(Me.lblSeek3)
        Me.Controls.Add(Me.txtSeek3)
        Me.Controls.Add(Me.lblSeek4)
        Me.Controls.Add(Me.txtSeek4)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSeek1 As System.Windows.Forms.Label
    Friend WithEvents txtSeek1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSeek2 As System.Windows.Forms.Label
    Friend WithEvents txtSeek2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSeek3 As System.Windows.Forms.Label
    Friend WithEvents txtSeek3 As System.Windows.Forms.TextBox
    Friend WithEvents lblSeek4 As System.Windows.Forms.Label
    Friend WithEvents txtSeek4 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
