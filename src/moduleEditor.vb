Module moduleEditor
    Public updateFilePath As String = ""
    Public updateFlag As Boolean = False
    Public fromOpenFlag As Boolean = False

    Public returnCommand As String

    ''' <summary>
    ''' テキストファイルを読み込んで返す
    ''' </summary>
    ''' <param name="pPath">読み込むテキストファイル名</param>
    ''' <param name="rText">読み込まれるテキストを返す</param>
    ''' <returns>戻り値:読み込みに成功するとFalse</returns>
    Public Function loadTextFile(ByVal pPath As String, ByRef rText As String) As Boolean
        Dim ret As Boolean

        ret = False
        Try
            ' Decodes as UTF-8 unless a byte order mark names another encoding.
            Using objReader As New System.IO.StreamReader(pPath)
                rText = objReader.ReadToEnd()
            End Using
        Catch ex As Exception
            ' Failure returns True and success returns False, the reverse of a usual success flag;
            ' rText keeps its prior value on failure.
            ret = True
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' テキストファイルの書き込み
    ''' </summary>
    ''' <param name="pPath">書き込み先のファイル名（上書き）</param>
    ''' <returns>処理に成功するとFalse</returns>
    Public Function saveTextFile(ByVal pPath As String) As Boolean
        Dim ret As Boolean

        ret = False
        Try
            ' This constructor overwrites an existing file and writes UTF-8 without a byte order
            ' mark. Using closes the file on the error path too.
            Using objWriter As New System.IO.StreamWriter(pPath)
                objWriter.Write(Form1.txtEdit.Text)
            End Using
        Catch ex As Exception
            ' Any exception, such as a missing folder or denied access, returns True.
            ret = True
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' ファイルの存在有無を戻す。
    ''' </summary>
    ''' <param name="pPath">対象ファイル名</param>
    ''' <returns>ファイルが存在すればTrue</returns>
    Public Function FileExists(ByVal pPath As String) As Boolean
        Return System.IO.File.Exists(pPath)
    End Function

    ''' <summary>
    ''' 命令挿入ダイアログの入力欄に空欄があれば知らせる。
    ''' </summary>
    ''' <param name="pBoxes">調べる入力欄</param>
    ''' <returns>空欄があればTrue</returns>
    Public Function isEmptyInput(ByVal ParamArray pBoxes() As TextBox) As Boolean
        For Each box As TextBox In pBoxes
            If box.Text = "" Then
                MsgBox("入力されていない項目があります", MsgBoxStyle.Exclamation)
                Return True
            End If
        Next
        Return False
    End Function

End Module
