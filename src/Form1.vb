''' <summary>
''' A single-document text editor window in which menu items and toolbar buttons both route into
''' shared select routines that open, save, create, search, edit and insert snippets into txtEdit.
''' The modified flag, the current file path and fromOpenFlag are shared across these routines. Code
''' that sets the text itself wraps the change in fromOpenFlag so txtEdit_TextChanged does not mark
''' the document modified, and changeCaption rebuilds the title from the path and flag after each
''' change. Opening, creating and closing all ask before discarding unsaved text. The editor font is
''' read from an INI file beside the executable at load and written back on closing.
''' </summary>
Public Class Form1
  ''' <summary>
  ''' Position where Find next resumes. It is set one past the last match so the same hit is not
  ''' found again, and reset to 0 after a miss.
  ''' </summary>
  Dim searchStartIndex As Integer
  ''' <summary>
  ''' Only updated on a hit, so a failed search keeps the previous word for Find next.
  ''' </summary>
  Dim saveSearchWord As String
  '----------------------------------------------------
  '読みこみ
  '----------------------------------------------------
  Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
    selectOpen()
  End Sub
  ''' <summary>
  ''' loadTextFile returns True on failure and hands the file contents back through readText on
  ''' success.
  ''' </summary>
  Sub selectOpen()
    Dim filename As String
    Dim readText As String = ""
    ' Answering No returns before the dialog, leaving the text and path untouched.
    If updateFlag Then
      '読み込み抑止
      If MsgBox("現在作業中の内容は変更されています。" & vbCrLf _
       & "新しいファイルを読み込んでもいいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbNo Then
        Exit Sub
      End If
    End If
    '初期フォルダ
    dlgOpen.InitialDirectory = "C:\"
    'ダイアログを表示する
    If dlgOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      filename = dlgOpen.FileName
      If loadTextFile(filename, readText) Then
        MsgBox("読み込みが失敗しました", MsgBoxStyle.Critical)
      Else
        '読み込み成功したら、コントロールにセット
        fromOpenFlag = True
        txtEdit.Text = readText
        updateFilePath = filename
      End If
    Else
      MsgBox("キャンセルされました", MsgBoxStyle.Information)
    End If
    ' Cleared on every path, including cancel and failure.
    fromOpenFlag = False
    changeCaption()
  End Sub
  '----------------------------------------------------
  '新規保存
  '----------------------------------------------------
  Sub selectWrite()
    '初期フォルダ
    dlgSave.InitialDirectory = "C:\"
    'ダイアログを表示する
    If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      Dim filename As String
      filename = dlgSave.FileName
      ' saveTextFile also returns True on failure. Then the flag and old path are kept, so the
      ' caption still shows the document as modified.
      If saveTextFile(filename) Then
        MsgBox("保存に失敗しました", MsgBoxStyle.Critical)
      Else
        '保存が成功したら
        updateFlag = False
        updateFilePath = filename

      End If
    Else
      ' Cancelling leaves updateFlag set, which is how callers of selectUpdate detect that nothing
      ' was saved.
      MsgBox("キャンセルされました", MsgBoxStyle.Information)
    End If
    changeCaption()
  End Sub
  '----------------------------------------------------
  '上書き保存
  '----------------------------------------------------
  Sub selectUpdate()
    ' With no path yet this falls back to the save dialog. Neither route returns a value, so
    ' callers read updateFlag to learn whether the save worked.
    If updateFilePath = "" Then
      '新規保存
      selectWrite()
      Exit Sub
    End If
    '上書き存
    If saveTextFile(updateFilePath) Then
      MsgBox("保存に失敗しました", MsgBoxStyle.Critical)
    Else
      updateFlag = False
    End If
  End Sub
  '----------------------------------------------------------------
  '新規作成
  '----------------------------------------------------------------
  Sub selectNewDocument()
    If updateFlag Then
      Dim ret As MsgBoxResult
      ret = MsgBox("現在作業中の内容は変更されています。" & vbCrLf _
      & "変更内容を保存しますか？", _
    MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
      ' No skips saving and goes on to clear the document; a save that is cancelled or fails keeps it.
      If ret = vbCancel Then
        Exit Sub
      End If
      If ret = vbYes Then
        '上書き保存
        selectUpdate()
        ' A cancelled or failed save leaves the flag set, and that is the only failure signal
        ' available here.
        If updateFlag Then
          Exit Sub
        End If
      End If
    End If
    '新規用の初期化
    updateFlag = False
    fromOpenFlag = True
    updateFilePath = ""
    txtEdit.Text = ""
    fromOpenFlag = False
    changeCaption()
  End Sub
  ''' <summary>
  ''' This menu always shows the save dialog, unlike mnuUpdate, which overwrites a known path.
  ''' </summary>
  Private Sub mnuSave_Click(sender As Object, e As EventArgs) Handles mnuSave.Click
    selectWrite()
  End Sub
  '----------------------------------------------------------------
  '起動時の処理
  'コマンドラインにファイル名があれば読み込む
  '----------------------------------------------------------------
  Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' GetCommandLineArgs puts the executable path at index 0, so only index 1 is tried as a file
    ' to open and any further arguments are ignored.
    Dim args As String() = System.Environment.GetCommandLineArgs()
    Dim rtnLine As String = ""

    If args.Length > 1 Then
      If args(1) <> "" Then
        If loadTextFile(args(1), rtnLine) Then
          MsgBox("読み込みに失敗しました", MsgBoxStyle.Critical)
        Else
          '読みようファイル
          fromOpenFlag = True
          txtEdit.Text = rtnLine
          updateFilePath = args(1)
          fromOpenFlag = False
        End If
      End If
    End If
    'INIファイルの読み込み
    Dim INIFILE As String = Application.StartupPath & "\USEditor.ini"
    Dim SDICT As EasyIni.EasyIni

    ' Without the INI file the font set on txtEdit stays. With it, the FONT and SIZE entries under
    ' the UnityScriptEditor section become the font name and point size.
    If FileExists(INIFILE) Then
      SDICT = New EasyIni.EasyIni(INIFILE)
      SDICT.INIAppName = "UnityScriptEditor"
      Dim fontname As String = SDICT.EasyGetStr("FONT")
      Dim fontsize As Integer = SDICT.EasyGetVal("SIZE")
      txtEdit.Font = New Font(fontname, fontsize)
    End If
    changeCaption()
  End Sub
  '----------------------------------------------------
  'キャプション変更
  '----------------------------------------------------
  Sub changeCaption()
    ' For example, a modified document at C:\a.js gives "Unity Souce Editor -- C:\a.js (*)".
    Dim cap As String = "Unity Souce Editor --"
    If updateFilePath = "" Then
      cap = cap & " 新規ドキュメント"
    Else
      cap = cap & " " & updateFilePath
    End If
    If updateFlag Then
      cap = cap & " (*)"
    End If
    Me.Text = cap
  End Sub
  ''' <summary>
  ''' The caption is refreshed here because the overwrite path of selectUpdate does not call
  ''' changeCaption itself.
  ''' </summary>
  Private Sub mnuUpdate_Click(sender As Object, e As EventArgs) Handles mnuUpdate.Click
    selectUpdate()
    changeCaption()

  End Sub

  Private Sub mnuNewDocument_Click(sender As Object, e As EventArgs) Handles mnuNewDocument.Click
    selectNewDocument()
  End Sub

  Private Sub mnuQuit_Click(sender As Object, e As EventArgs) Handles mnuQuit.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Cancel keeps the window open. Yes saves and keeps the window open if the flag is still set
  ''' afterwards, and No closes without saving.
  ''' </summary>
  Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    If updateFlag Then
      Dim ret As MsgBoxResult
      ret = MsgBox("現在作業中の内容は変更されています。" & vbCrLf _
         & "変更内容を保存しますか？", _
        MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
      If ret = vbCancel Then
        e.Cancel = True
      Else
        If ret = vbYes Then
          '上書き保存（保存できなければ閉じない）
          selectUpdate()
          e.Cancel = updateFlag
        End If
      End If
    End If
    'INIファイルの書き込み
    Dim INIFILE As String = Application.StartupPath & "\USEditor.ini"
    Dim SDICT As EasyIni.EasyIni
    SDICT = New EasyIni.EasyIni(INIFILE)
    SDICT.INIAppName = "UnityScriptEditor"
    SDICT.EasySetStr("FONT", txtEdit.Font.Name)
    ' CInt rounds halves to even, so 10.5 is stored as 10 and 11.5 as 12.
    SDICT.EasySetVal("SIZE", CInt(txtEdit.Font.Size))
  End Sub

  ''' <summary>
  ''' Clearing first means any change made while fromOpenFlag is set leaves the document unmodified,
  ''' even if it was modified before. A user edit sets the flag and refreshes the caption.
  ''' </summary>
  Private Sub txtEdit_TextChanged(sender As Object, e As EventArgs) Handles txtEdit.TextChanged
    updateFlag = False
    If Not fromOpenFlag Then
      updateFlag = True
      changeCaption()
    End If
  End Sub

  Private Sub mnuCopy_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
    selectCopy()
  End Sub
  Sub selectCopy()
    ' Copying with nothing selected is skipped, so the clipboard keeps its content.
    If txtEdit.SelectionLength > 0 Then
      txtEdit.Copy()
    End If
  End Sub
  Sub selectCut()
    ' The same guard as in selectCopy: an empty selection does not touch the clipboard.
    If txtEdit.SelectionLength > 0 Then
      txtEdit.Cut()
    End If
  End Sub
  Sub selectPaste()
    txtEdit.Paste()
  End Sub
  Sub selectAllSelect()
    txtEdit.SelectAll()
  End Sub
  Sub selectUndo()
    If txtEdit.CanUndo Then
      txtEdit.Undo()
    End If
  End Sub
  Sub selectRedo()
    If txtEdit.CanRedo Then
      txtEdit.Redo()
    End If
  End Sub
  Sub selectSearch()
    Dim ret As String
    ' InputBox returns an empty string when cancelled, which then falls into the miss branch.
    ret = InputBox("検索する文字列は？")
    ' The word's length becomes the selection length, so the whole match is highlighted.
    Dim srchLen As Integer = Len(ret)

    ' An empty word counts as a miss.
    Dim srchIndex As Integer = If(ret = "", -1, txtEdit.Find(ret))
    ' This Find overload searches from the start of the text and returns the match index or -1.
    If srchIndex > -1 Then
      txtEdit.SelectionStart = srchIndex
      txtEdit.SelectionLength = srchLen
      ' For example, a match at 12 makes Find next start at 13, so overlapping hits such as "aa"
      ' twice in "aaa" are both found.
      searchStartIndex = srchIndex + 1
      saveSearchWord = ret
    Else
      searchStartIndex = 0
      MsgBox("見つかりませんでした", MsgBoxStyle.Information)
    End If
  End Sub

  Sub selectSearchNext()
    ' This uses the word saved by the last successful search, not the input box; before any, it is a miss.
    Dim srchLen As Integer = Len(saveSearchWord)

    ' Searching runs from searchStartIndex to the end of the text without wrapping. After a miss
    ' the start is reset to 0, so the next call begins again from the top.
    Dim srchIndex As Integer = If(saveSearchWord = "", -1, txtEdit.Find(saveSearchWord, searchStartIndex, -1, RichTextBoxFinds.None))
    If srchIndex > -1 Then
      txtEdit.SelectionStart = srchIndex
      txtEdit.SelectionLength = srchLen
      searchStartIndex = srchIndex + 1
    Else
      searchStartIndex = 0
      MsgBox("見つかりませんでした", MsgBoxStyle.Information)
    End If
  End Sub
  Sub selectInsertTranslate()
    ' On OK the dialog's snippet in returnCommand replaces the selection, or is inserted at the
    ' caret if nothing is selected. That change raises TextChanged and marks the document
    ' modified.
    If frmInsertTranslate.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      txtEdit.SelectedText = returnCommand

    End If
  End Sub
  Sub selectInsertDestroy()
    ' Inserts fixed text with no dialog, replacing any selection.
    txtEdit.SelectedText = "Destroy(gameObject);"
  End Sub
  Sub selectInsertPosition()
    If frmPosition.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      txtEdit.SelectedText = returnCommand
    End If
  End Sub
  Sub selectInsertInstantiate()
    If frmInsertInstantiate.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      txtEdit.SelectedText = returnCommand
    End If
  End Sub

  Private Sub mnuCut_Click(sender As Object, e As EventArgs) Handles mnuCut.Click
    selectCut()
  End Sub

  Private Sub mnuPaste_Click(sender As Object, e As EventArgs) Handles mnuPaste.Click
    selectPaste()
  End Sub

  Private Sub mnuAllSelect_Click(sender As Object, e As EventArgs) Handles mnuAllSelect.Click
    selectAllSelect()
  End Sub

  Private Sub mnuUndo_Click(sender As Object, e As EventArgs) Handles mnuUndo.Click
    selectUndo()
  End Sub

  Private Sub mnuRedo_Click(sender As Object, e As EventArgs) Handles mnuRedo.Click
    selectRedo()
  End Sub

  Private Sub mnuFind_Click(sender As Object, e As EventArgs) Handles mnuFind.Click
    selectSearch()
  End Sub

  Private Sub mnuNextFind_Click(sender As Object, e As EventArgs) Handles mnuNextFind.Click
    selectSearchNext()
  End Sub

  Private Sub mnuInsertDestroy_Click(sender As Object, e As EventArgs) Handles mnuInsertDestroy.Click
    selectInsertDestroy()
  End Sub

  Private Sub mnuInsertMove_Click(sender As Object, e As EventArgs) Handles mnuInsertMove.Click
    selectInsertTranslate()
  End Sub

  Private Sub mnuInsertPosition_Click(sender As Object, e As EventArgs) Handles mnuInsertPosition.Click
    selectInsertPosition()
  End Sub

  Private Sub mnuInsertCreate_Click(sender As Object, e As EventArgs) Handles mnuInsertCreate.Click
    selectInsertInstantiate()
  End Sub

  Private Sub btnNewFile_Click(sender As Object, e As EventArgs) Handles btnNewFile.Click
    selectNewDocument()
  End Sub

  Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
    selectOpen()
  End Sub

  Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
    selectUpdate()
    changeCaption()
  End Sub

  Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
    selectCopy()
  End Sub

  Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click
    selectCut()
  End Sub

  Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
    selectPaste()
  End Sub

  Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
    selectUndo()
  End Sub

  Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click
    selectRedo()
  End Sub

  Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
    selectSearch()
  End Sub

  Private Sub btnFindNext_Click(sender As Object, e As EventArgs) Handles btnFindNext.Click
    selectSearchNext()
  End Sub

  Private Sub btnInsertTranslate_Click(sender As Object, e As EventArgs) Handles btnInsertTranslate.Click
    selectInsertTranslate()
  End Sub

  Private Sub btnInsertDestroy_Click(sender As Object, e As EventArgs) Handles btnInsertDestroy.Click
    selectInsertDestroy()
  End Sub

  Private Sub btnInsertPosition_Click(sender As Object, e As EventArgs) Handles btnInsertPosition.Click
    selectInsertPosition()
  End Sub

  Private Sub btnInsertInstantiate_Click(sender As Object, e As EventArgs) Handles btnInsertInstantiate.Click
    selectInsertInstantiate()
  End Sub

  Private Sub mnuConfig_Click(sender As Object, e As EventArgs) Handles mnuConfig.Click
    dlgFont.Font = txtEdit.Font
    dlgFont.Color = txtEdit.ForeColor
    ' This limits only the dialog to sizes 10 to 15. The size read from the INI file at load is
    ' not limited.
    dlgFont.MaxSize = 15
    dlgFont.MinSize = 10
    dlgFont.FontMustExist = True
    dlgFont.AllowVerticalFonts = False
    dlgFont.ShowColor = True
    dlgFont.ShowEffects = True
    dlgFont.FixedPitchOnly = False
    dlgFont.AllowVectorFonts = True
    '' フォントダイアログで選択されたフォントと色をテキストに反映します
    If (dlgFont.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
      ' This guards against a TextChanged raised by the font change being counted as an edit, and
      ' puts back the modified flag that such a TextChanged clears.
      Dim saveUpdateFlag As Boolean = updateFlag
      fromOpenFlag = True
      txtEdit.Font = dlgFont.Font
      ' The chosen color applies to the whole text, but it is not written to the INI file, so it
      ' is lost on restart.
      txtEdit.ForeColor = dlgFont.Color
      fromOpenFlag = False
      updateFlag = saveUpdateFlag
    End If

  End Sub
End Class
