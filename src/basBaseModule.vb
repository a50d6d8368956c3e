''' <summary>
''' フォーム共通の部品。ComboItem はサイズ一覧(tscBox5)と不透明度一覧(tscBox6)の項目で、
''' 一覧には名前を表示し、フォームは strCode を読む。
''' </summary>
Module basBaseModule

    Public Class ComboItem
        Public strName As String
        Public strCode As String

        ''' <summary>
        ''' Integer codes passed in, such as 0 or 99, are stored as the strings "0" and "99", which
        ''' ResizeEvents matches.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal code As String)
            strName = name
            strCode = code
        End Sub

        Public Overrides Function ToString() As String
            Return strName
        End Function
    End Class

End Module
