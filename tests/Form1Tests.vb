<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' 各ジョブを Form1 のメニューとツールバーから試す。Form1 は表示しない。
''' </summary>
Public Class Form1Tests
  ''' <summary>
  ''' Fresh default Form1 from the constructor; it is never shown, and its buttons and menus are
  ''' clicked directly.
  ''' </summary>
  Private ReadOnly form As Form1

  Public Sub New()
    ' Reset so one test's saved path or modified mark cannot leak into the next.
    updateFilePath = ""
    updateFlag = False
    fromOpenFlag = False
    With Global.UnityScriptEditor.My.MyProject.Forms
      ' Assigning Nothing discards the default instances, so reading .Form1 creates a new form;
      ' the insert dialog is reset too because one test blanks its txtName.
      .Form1 = Nothing
      .frmInsertInstantiate = Nothing
      form = .Form1
    End With
  End Sub

  '----------------------------------------------------
  '開いたモーダル画面に順に答える（残りの手順を返す）
  '----------------------------------------------------
  Private Function Answer(ParamArray steps() As Action(Of Form)) As Queue(Of Action(Of Form))
    ' Each action answers one modal form; the 100 ms timer only ticks while a modal loop pumps,
    ' i.e. while the clicked command waits on a dialog.
    Dim queue As New Queue(Of Action(Of Form))(steps)
    Dim answered As Form = Nothing
    Dim timer As New Timer With {.Interval = 100}
    AddHandler timer.Tick, Sub()
                             ' Topmost modal form is the last visible modal entry in
                             ' Application.OpenForms, so message boxes and file dialogs must
                             ' appear there as forms.
                             Dim top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                             ' answered stops a closing dialog from getting a second action; it
                             ' holds only the last form answered, so a dialog seen again after
                             ' another is answered anew.
                             If top Is Nothing OrElse top Is answered OrElse queue.Count = 0 Then
                               Exit Sub
                             End If
                             answered = top
                             ' BeginInvoke runs the action on the dialog's message loop after the
                             ' tick returns, not inside the timer handler.
                             top.BeginInvoke(queue.Dequeue(), top)
                             If queue.Count = 0 Then timer.Stop()
                           End Sub
    timer.Start()
    ' Returned so a test can assert it is empty, proving every expected dialog appeared.
    Return queue
  End Function

  Private Shared Function Reply(result As DialogResult) As Action(Of Form)
    ' Setting DialogResult on a modal form closes it with that result.
    Return Sub(f) f.DialogResult = result
  End Function

  'ファイル ダイアログと入力ボックス: 入力欄に書いて決定する
  Private Shared Function Typed(text As String) As Action(Of Form)
    Return Sub(f)
             Dim box As Control = f.Controls.OfType(Of TextBox).FirstOrDefault()
             ' With no TextBox, the first editable ComboBox is used, as a file dialog's name
             ' field; First throws if none exists.
             If box Is Nothing Then box = f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
             box.Text = text
             ' Clicking AcceptButton confirms as Enter would; it throws when the form has none.
             f.AcceptButton.PerformClick()
           End Sub
  End Function

  Private Sub Edit(text As String)
    ' Inserts at the caret like typing; later asserts such as updateFlag True rely on this
    ' counting as an edit.
    form.txtEdit.SelectedText = text
  End Sub

  Private Shared Function NewPath() As String
    ' Only a name: the file is not created, so callers write it, save to it, or treat it as a
    ' directory that does not exist.
    Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".cs")
  End Function

  '----------------------------------------------------
  '本物の起動: mono UnityScriptEditor.exe [file]
  '----------------------------------------------------
  Private Shared Function StartProgram(args As String) As Process
    Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UnityScriptEditor.exe") & """ " & args) With {.UseShellExecute = False}
    ' MONO_IOMAP=all lets Mono resolve Windows-style paths and letter case.
    info.EnvironmentVariables("MONO_IOMAP") = "all"
    Return Process.Start(info)
  End Function

  'xdotool を 30 秒まで待ち、その出力を返す（失敗すれば Nothing）
  Private Shared Function XDoTool(args As String) As String
    Dim info As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
    Using tool = Process.Start(info)
      ' Output is read asynchronously before waiting, so a full pipe cannot stall xdotool past the
      ' timeout.
      Dim output As Task(Of String) = tool.StandardOutput.ReadToEndAsync()
      If Not tool.WaitForExit(30000) Then
        tool.Kill()
        Return Nothing
      End If
      ' A non-zero exit also gives Nothing, so NotNull below means xdotool found the window.
      Return If(tool.ExitCode = 0, output.Result.Trim(), Nothing)
    End Using
  End Function

  <Fact>
  Public Sub StartShowsNewDocument()
    Using program = StartProgram("")
      Try
        Assert.Equal("Unity Souce Editor -- 新規ドキュメント", XDoTool("search --sync --onlyvisible --name ""^Unity Souce Editor"" getwindowname %1"))
      Finally
        program.Kill()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub StartWithFileLoadsItAndMarksLaterEdits()
    Dim path As String = NewPath()
    IO.File.WriteAllText(path, "void Start() {}")
    Using program = StartProgram("""" & path & """")
      Try
        ' --sync waits for the window titled with the path, then a click in the editor and typing
        ' x make an edit.
        Assert.NotNull(XDoTool("search --sync --onlyvisible --name ""Editor -- " & path & "$"" mousemove --window %1 300 200 click 1 sleep 1 type x"))
        ' The escaped \(\*\) matches the literal " (*)" the title should gain after the edit.
        Assert.NotNull(XDoTool("search --sync --name ""Editor -- " & path & " \(\*\)$"""))
      Finally
        program.Kill()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub NewDocumentAsksThenEmpties()
    Edit("abc")
    ' Cancel at the save-changes prompt must leave the text alone.
    Dim steps = Answer(Reply(DialogResult.Cancel))
    form.btnNewFile.PerformClick()
    Assert.Empty(steps)
    Assert.Equal("abc", form.txtEdit.Text)

    '保存しますか? で「はい」の後、保存ダイアログを取り消せば消さない
    steps = Answer(Reply(DialogResult.Yes), Reply(DialogResult.Cancel), Reply(DialogResult.OK))
    form.btnNewFile.PerformClick()
    Assert.Empty(steps)
    Assert.Equal("abc", form.txtEdit.Text)

    ' No discards the edit: text empties, the modified flag clears and the title returns to the
    ' new-document name.
    Answer(Reply(DialogResult.No))
    form.mnuNewDocument.PerformClick()
    Assert.Equal("", form.txtEdit.Text)
    Assert.False(updateFlag)
    Assert.Equal("Unity Souce Editor -- 新規ドキュメント", form.Text)
  End Sub

  <Fact>
  Public Sub OpenLoadsTheChosenFile()
    Dim path As String = NewPath()
    IO.File.WriteAllText(path, "void Update() {}")
    Answer(Typed(path))
    form.btnOpen.PerformClick()
    Assert.Equal("void Update() {}", form.txtEdit.Text)
    Assert.Equal("Unity Souce Editor -- " & path, form.Text)
  End Sub

  <Fact>
  Public Sub OpenCancelledKeepsTheDocumentAndSaysSo()
    Edit("abc")
    Dim steps = Answer(Reply(DialogResult.Yes), Reply(DialogResult.Cancel), Reply(DialogResult.OK))
    form.mnuOpen.PerformClick()
    Assert.Empty(steps)
    Assert.Equal("abc", form.txtEdit.Text)
  End Sub

  <Fact>
  Public Sub LoadTextFileFailureReturnsTrueAndKeepsText()
    Dim text As String = "kept"
    ' True means the load failed because the path does not exist, and the ByRef text stays
    ' unchanged.
    Assert.True(loadTextFile(NewPath(), text))
    Assert.Equal("kept", text)
  End Sub

  <Fact>
  Public Sub OverwriteSaveWritesTheFileAndDropsTheMark()
    ' Setting the path directly gives the overwrite command a target, so no dialog is expected.
    updateFilePath = NewPath()
    Edit("void Start() {}")
    form.btnUpdate.PerformClick()
    Assert.Equal("void Start() {}", IO.File.ReadAllText(updateFilePath))
    Assert.Equal("Unity Souce Editor -- " & updateFilePath, form.Text)
  End Sub

  <Fact>
  Public Sub OverwriteSaveOfANewDocumentFallsThroughToSaveAs()
    Edit("abc")
    ' With no path the overwrite opens a save dialog; cancelling it and answering one message
    ' leaves the document marked modified.
    Dim steps = Answer(Reply(DialogResult.Cancel), Reply(DialogResult.OK))
    form.mnuUpdate.PerformClick()
    Assert.Empty(steps)
    Assert.True(updateFlag)
  End Sub

  <Fact>
  Public Sub SaveFailureSaysSoAndKeepsTheMark()
    ' NewPath is never created, so using it as a directory makes the write fail.
    updateFilePath = IO.Path.Combine(NewPath(), "missing.cs")
    Edit("abc")
    Dim steps = Answer(Reply(DialogResult.OK))
    form.mnuUpdate.PerformClick()
    Assert.Empty(steps)
    Assert.True(updateFlag)
  End Sub

  <Fact>
  Public Sub SaveAsWritesTheFileAndMakesItCurrent()
    Dim path As String = NewPath()
    Edit("void Awake() {}")
    Answer(Typed(path))
    form.mnuSave.PerformClick()
    Assert.Equal("void Awake() {}", IO.File.ReadAllText(path))
    Assert.Equal(path, updateFilePath)
    Assert.Equal("Unity Souce Editor -- " & path, form.Text)
  End Sub

  <Fact>
  Public Sub QuitOffersToSaveAndWritesTheFontSettings()
    Dim ini As String = Application.StartupPath & "\USEditor.ini"
    updateFilePath = IO.Path.Combine(NewPath(), "missing.cs")
    Edit("abc")
    ' Reading Handle creates the window without showing the form.
    Dim handle As IntPtr = form.Handle
    ' Yes to saving, then OK on the message the failed write should raise.
    Dim steps = Answer(Reply(DialogResult.Yes), Reply(DialogResult.OK))
    Try
      '保存に失敗すれば閉じない
      form.mnuQuit.PerformClick()
      Assert.Empty(steps)
      Assert.False(form.IsDisposed)
      updateFilePath = NewPath()
      steps = Answer(Reply(DialogResult.Yes))
      form.mnuQuit.PerformClick()
      Assert.Empty(steps)
      Assert.Equal("abc", IO.File.ReadAllText(updateFilePath))
      Dim settings As New EasyIni.EasyIni(ini) With {.INIAppName = "UnityScriptEditor"}
      Assert.Equal(form.txtEdit.Font.Name, settings.EasyGetStr("FONT"))
      Assert.Equal(CInt(form.txtEdit.Font.Size), settings.EasyGetVal("SIZE"))
    Finally
      ' Deleted afterwards so this test's font settings do not stay beside the program.
      IO.File.Delete(ini)
    End Try
  End Sub

  <Fact>
  Public Sub FontSettingSetsTheEditorFontAndColour()
    ' Sets the font dialog's font and colour while it is open, then closes it with OK for the form
    ' to read back.
    Answer(Sub(f)
             form.dlgFont.Font = New Font(FontFamily.GenericMonospace, 12)
             form.dlgFont.Color = Color.Blue
             f.DialogResult = DialogResult.OK
           End Sub)
    form.mnuConfig.PerformClick()
    Assert.Equal(FontFamily.GenericMonospace.Name, form.txtEdit.Font.Name)
    Assert.Equal(12, form.txtEdit.Font.Size)
    Assert.Equal(Color.Blue.ToArgb(), form.txtEdit.ForeColor.ToArgb())
    ' Changing the font must not mark the document modified.
    Assert.False(updateFlag)
  End Sub

  <Fact>
  Public Sub CopyCutPasteAndSelectAll()
    'Mono の RichTextBox は貼り付けた RTF の後に改行を足すので、末尾は比べない
    Edit("abc")
    form.mnuAllSelect.PerformClick()
    Assert.Equal(3, form.txtEdit.SelectionLength)
    form.btnCopy.PerformClick()
    form.txtEdit.SelectionStart = 3
    form.btnPaste.PerformClick()
    Assert.Equal("abcabc", form.txtEdit.Text.TrimEnd())
    form.txtEdit.Select(0, 3)
    form.mnuCut.PerformClick()
    Assert.Equal("abc", form.txtEdit.Text.TrimEnd())
    form.mnuPaste.PerformClick()
    Assert.Equal("abcabc", form.txtEdit.Text.TrimEnd())
  End Sub

  <Fact>
  Public Sub UndoAndRedo()
    Edit("abc")
    form.btnUndo.PerformClick()
    Assert.Equal("", form.txtEdit.Text)
    form.mnuRedo.PerformClick()
    Assert.Equal("abc", form.txtEdit.Text)
  End Sub

  <Fact>
  Public Sub SearchSelectsTheFirstHit()
    Edit("a.x b.x")
    Answer(Typed(".x"))
    form.btnFind.PerformClick()
    ' First hit of .x in "a.x b.x" starts at index 1 and is 2 characters long.
    Assert.Equal(1, form.txtEdit.SelectionStart)
    Assert.Equal(2, form.txtEdit.SelectionLength)
  End Sub

  <Fact>
  Public Sub SearchMissSaysSo()
    Edit("abc")
    Dim steps = Answer(Typed("z"), Reply(DialogResult.OK))
    form.mnuFind.PerformClick()
    Assert.Empty(steps)
    ' An empty search string is expected to give the same single message as a miss.
    steps = Answer(Typed(""), Reply(DialogResult.OK))
    form.btnFind.PerformClick()
    Assert.Empty(steps)
  End Sub

  <Fact>
  Public Sub FindNextGoesOnThenWrapsToTheTop()
    Edit("x x")
    '検索の前でも落ちずに「見つかりませんでした」
    Dim steps = Answer(Reply(DialogResult.OK))
    form.btnFindNext.PerformClick()
    Assert.Empty(steps)
    Answer(Typed("x"))
    form.mnuFind.PerformClick()
    form.btnFindNext.PerformClick()
    ' In "x x" the search selects 0 and find-next moves to 2; the next finds nothing and shows a
    ' message, and the one after wraps to 0.
    Assert.Equal(2, form.txtEdit.SelectionStart)
    steps = Answer(Reply(DialogResult.OK))
    form.mnuNextFind.PerformClick()
    Assert.Empty(steps)
    form.mnuNextFind.PerformClick()
    Assert.Equal(0, form.txtEdit.SelectionStart)
  End Sub

  <Fact>
  Public Sub InsertTranslate()
    Edit("{}")
    form.txtEdit.SelectionStart = 1
    ' Y is left as the dialog shows it, and the expected text has 0 there.
    Answer(Sub(f)
             Dim dialog = CType(f, frmInsertTranslate)
             dialog.txtX.Text = "1"
             dialog.txtZ.Text = "2.5f"
             dialog.btnOK.PerformClick()
           End Sub)
    form.btnInsertTranslate.PerformClick()
    Assert.Equal("{transform.Translate(1, 0, 2.5f);}", form.txtEdit.Text)
  End Sub

  <Fact>
  Public Sub InsertDestroy()
    ' No Answer is queued, so this command must insert without any dialog.
    form.mnuInsertDestroy.PerformClick()
    Assert.Equal("Destroy(gameObject);", form.txtEdit.Text)
  End Sub

  <Fact>
  Public Sub InsertPosition()
    Answer(Sub(f)
             CType(f, frmPosition).txtName.Text = "here"
             CType(f, frmPosition).btnOK.PerformClick()
           End Sub)
    form.mnuInsertPosition.PerformClick()
    Assert.Equal("Vector3 here = transform.position;", form.txtEdit.Text)
  End Sub

  <Fact>
  Public Sub InsertInstantiate()
    Answer(Sub(f)
             CType(f, frmInsertInstantiate).txtY.Text = "3"
             CType(f, frmInsertInstantiate).btnOK.PerformClick()
           End Sub)
    form.btnInsertInstantiate.PerformClick()
    ' Only Y is typed; prefab and the zeros are what the dialog is expected to start with.
    Assert.Equal("Instantiate(prefab, new Vector3(0, 3, 0), Quaternion.identity);", form.txtEdit.Text)
  End Sub

  <Fact>
  Public Sub InsertDialogWithAnEmptyFieldStaysOpenAndCancelInsertsNothing()
    ' Blank the name and press OK, answer the message expected next, then Cancel the same dialog,
    ' which counts as new because the message was answered last.
    Dim steps = Answer(Sub(f)
                         CType(f, frmInsertInstantiate).txtName.Text = ""
                         CType(f, frmInsertInstantiate).btnOK.PerformClick()
                       End Sub,
                       Reply(DialogResult.OK),
                       Sub(f) CType(f, frmInsertInstantiate).btnCancel.PerformClick())
    form.mnuInsertCreate.PerformClick()
    Assert.Empty(steps)
    Assert.Equal("", form.txtEdit.Text)
  End Sub
End Class
