Namespace EasyIni
    ''' <summary>
    ''' INIファイル（[セクション] 行と キー=値 行）の読み書き
    ''' </summary>
    Public Class EasyIni
        ''' <summary>
        ''' Path from the constructor; every getter and setter rereads the whole file from it, so
        ''' each call sees what is on disk now.
        ''' </summary>
        Private iniPath As String

        ''' <summary>読み書きするセクション名</summary>
        Public Property INIAppName As String = ""

        ''' <param name="pPath">INIファイル名</param>
        Public Sub New(ByVal pPath As String)
            iniPath = pPath
        End Sub

        ''' <summary>
        ''' キーの文字列を返す。ファイル・セクション・キーが無ければ ""
        ''' </summary>
        Public Function EasyGetStr(ByVal pKey As String) As String
            Dim lines As List(Of String) = readLines()
            Dim index As Integer = findKey(lines, pKey)
            If index < 0 Then
                Return ""
            End If
            ' The value is everything after the first '=', trimmed, so the line " FONT = a=b "
            ' yields "a=b".
            Return lines(index).Substring(lines(index).IndexOf("="c) + 1).Trim()
        End Function

        ''' <summary>
        ''' キーの数値を返す。無いか数値でなければ 0
        ''' </summary>
        Public Function EasyGetVal(ByVal pKey As String) As Integer
            Dim ret As Integer = 0
            ' TryParse leaves ret at 0 when the text is empty or not a whole number: "12" gives
            ' 12, "1.5" gives 0.
            Integer.TryParse(EasyGetStr(pKey), ret)
            Return ret
        End Function

        ''' <summary>
        ''' キーに文字列を書き込む。ファイル・セクション・キーが無ければ作る
        ''' </summary>
        Public Sub EasySetStr(ByVal pKey As String, ByVal pValue As String)
            Dim lines As List(Of String) = readLines()
            Dim index As Integer = findKey(lines, pKey)
            ' A new key goes last in its section. The header is appended if no section matches.
            ' The scan then stops at the next line starting with '[' or at the end, and a blank
            ' line inserted there is overwritten below. With [A], K=1, [B], the key lands between
            ' K=1 and [B].
            If index < 0 Then
                index = findSection(lines)
                If index < 0 Then
                    lines.Add("[" & INIAppName & "]")
                    index = lines.Count - 1
                End If
                'セクションの最後に追加
                index += 1
                Do While index < lines.Count AndAlso Not lines(index).Trim().StartsWith("[")
                    index += 1
                Loop
                lines.Insert(index, "")
            End If
            ' An existing key line is replaced whole, so its spacing and old letter case are lost.
            lines(index) = pKey & "=" & pValue
            System.IO.File.WriteAllLines(iniPath, lines)
        End Sub

        ''' <summary>
        ''' キーに数値を書き込む
        ''' </summary>
        Public Sub EasySetVal(ByVal pKey As String, ByVal pValue As Integer)
            EasySetStr(pKey, pValue.ToString())
        End Sub

        Private Function readLines() As List(Of String)
            If Not System.IO.File.Exists(iniPath) Then
                ' A missing file reads as no lines, so getters return "" or 0 and the setter
                ' starts a new file.
                Return New List(Of String)
            End If
            Return New List(Of String)(System.IO.File.ReadAllLines(iniPath))
        End Function

        'セクション行の位置。無ければ -1
        Private Function findSection(ByVal lines As List(Of String)) As Integer
            For i As Integer = 0 To lines.Count - 1
                ' Case is ignored and the line is trimmed, but spaces inside the brackets must
                ' match; the first matching header wins.
                If String.Equals(lines(i).Trim(), "[" & INIAppName & "]", StringComparison.OrdinalIgnoreCase) Then
                    Return i
                End If
            Next
            Return -1
        End Function

        'セクション内のキー行の位置。無ければ -1
        Private Function findKey(ByVal lines As List(Of String), ByVal pKey As String) As Integer
            Dim section As Integer = findSection(lines)
            If section < 0 Then
                Return -1
            End If
            For i As Integer = section + 1 To lines.Count - 1
                If lines(i).Trim().StartsWith("[") Then
                    Exit For
                End If
                Dim equal As Integer = lines(i).IndexOf("="c)
                ' equal > 0 skips lines with no '=' or starting with it; the key part is trimmed
                ' and compared ignoring case, and the first match wins.
                If equal > 0 AndAlso String.Equals(lines(i).Substring(0, equal).Trim(), pKey, StringComparison.OrdinalIgnoreCase) Then
                    Return i
                End If
            Next
            Return -1
        End Function
    End Class
End Namespace
