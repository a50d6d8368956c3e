' Part of a Windows Forms form class: it disposes its designer components before the base form,
' and holds the form's state as fields. That state is four numbered sets of length, movie flag,
' seek and repeat flag, plus view geometry, cursor position and a zoom mode.
Option Explicit On

Imports System.Runtime.InteropServices    'DLL関数使用
Imports System.Drawing.Imaging           'Bitmap.Clone使用

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMovie4
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose, when disposing is True, and
            ' only if a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbRepetition4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

    '変数と定数の定義
    Private l_pntScreenPoint As Point
    Private l_pntClientPoint As Point
    Private l_strFileName As String
    Private l_lngViewTop As Long
    Private l_lngViewWidth As Long
    Private l_lngViewHeight As Long
    ''' <summary>
    ''' Fields ending 1 to 4 form parallel sets, one per numbered movie, matched by suffix.
    ''' </summary>
    Private l_lngLength1 As Long
    Private l_lngLength2 As Long
    Private l_lngLength3 As Long
    Private l_lngLength4 As Long
    Private l_blnMovie1 As Boolean
    Private l_blnMovie2 As Boolean
    Private l_blnMovie3 As Boolean
    Private l_blnMovie4 As Boolean
    Private l_lngX As Long 'カーソル位置
    Private l_lngY As Long 'カーソル位置
    Private l_lngSeek1 As Long
    Private l_lngSeek2 As Long
    Private l_lngSeek3 As Long
    Private l_lngSeek4 As Long
    Private l_intViewMode As Integer 'ズームイン、ズームアウトの状態(0=オリジナル, 1=ズームイン,2=ズームアウト)
    Private intVersionChk As Integer

    Private l_blnMovie1_Rep As Boolean
    Private l_blnMovie2_Rep As Boolean
    Private l_blnMovie3_Rep As Boolean
    Private l_blnMovie4_Rep As Boolean

End Class
