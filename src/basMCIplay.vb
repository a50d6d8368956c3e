''' <summary>
''' MCI(winmm.dll の mciSendString)で動画を操作するモジュール。時間はミリ秒。
''' </summary>
Module basMCIplay

    ''' <summary>
    ''' The ANSI entry point is declared, so strings are marshalled in the system code page; the
    ''' result is 0 on success, otherwise an MCI error code.
    ''' </summary>
    Public Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    'コマンドを送り、MCIの返答文字列を返す
    Public Function mSendString(ByVal strCommand As String) As String
        ' The buffer starts filled with nulls, so the reply text ends at the first null.
        Dim strReturn As String = New String(vbNullChar, 255)

        mciSendString(strCommand, strReturn, 255, 0)
        ' Appending a null guarantees InStr finds one: a reply filling all 255 characters gives
        ' 256 - 1 = 255, keeping the whole buffer.
        Return Left(strReturn, InStr(strReturn & vbNullChar, vbNullChar) - 1)
    End Function

    'ファイルをエイリアスで開く。MCIが拒んだらファイル名を付けて例外を出す
    Public Sub mOpen(ByVal strFilename As String, ByVal strAlias As String)
        Dim lngErr As Long

        ' An empty reply buffer of length 0 discards the reply text; only the error code is
        ' checked.
        lngErr = mciSendString("open """ & strFilename & """ alias " & strAlias, "", 0, 0)
        If lngErr <> 0 Then
            Throw New Exception("MCI Error " & lngErr & " : " & strFilename)
        End If
    End Sub

    '開いていないエイリアスでもエラーにしない
    Public Sub mClose(ByVal strAlias As String)
        mSendString("close " & strAlias)
    End Sub

    Public Sub mStop(ByVal strAlias As String)
        mSendString("stop " & strAlias)
    End Sub

    Public Sub mPause(ByVal strAlias As String)
        mSendString("pause " & strAlias)
    End Sub

    'lngFrom から再生する。strTo が空でなければそこまで
    Public Sub mPlay(ByVal strAlias As String, ByVal lngFrom As Long, ByVal strTo As String)
        If strTo = "" Then
            mSendString("play " & strAlias & " from " & lngFrom)
        Else
            mSendString("play " & strAlias & " from " & lngFrom & " to " & strTo)
        End If
    End Sub

    Public Sub mSeek(ByVal lngPosition As Long, ByVal strAlias As String)
        mSendString("seek " & strAlias & " to " & lngPosition)
    End Sub

    Public Function mGetLengthNum(ByVal strAlias As String) As Long
        ' Val reads the leading number of the reply, so an empty reply gives 0.
        Return Val(mSendString("status " & strAlias & " length"))
    End Function

    Public Function mGetPositionNum(ByVal strAlias As String) As Long
        Return Val(mSendString("status " & strAlias & " position"))
    End Function

    'ボリュームバー(0-100)をMCIの音量(0-1000)にする
    Public Sub mVolume(ByVal strAlias As String, ByVal intVolume As Integer)
        ' For example, a bar value of 75 sends volume 750.
        mSendString("setaudio " & strAlias & " volume to " & intVolume * 10)
    End Sub

    'ミリ秒を hh:mm:ss'cc(cc は1/100秒)にする
    Public Function TimeConvert(ByVal lngTime As Long) As String
        ' For example, 3723456 ms gives 01:02:03'45; hours do not wrap, so 100 hours or more print
        ' three digits.
        Return Format(lngTime \ 3600000, "00") & ":" & Format((lngTime \ 60000) Mod 60, "00") & ":" & _
            Format((lngTime \ 1000) Mod 60, "00") & "'" & Format((lngTime Mod 1000) \ 10, "00")
    End Function

End Module
