<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
  Inherits System.Windows.Forms.Form

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
  'Windows フォーム デザイナを使用して変更できます。  
  'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.mnuMainMenu = New System.Windows.Forms.MenuStrip()
    Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuNewDocument = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuConfig = New System.Windows.Forms.ToolStripMenuItem()
    Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuAllSelect = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem()
    Me.検索ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFind = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuNextFind = New System.Windows.Forms.ToolStripMenuItem()
    Me.命令挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuInsertMove = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuInsertDestroy = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuInsertPosition = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuInsertCreate = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.btnNewFile = New System.Windows.Forms.ToolStripButton()
    Me.btnOpen = New System.Windows.Forms.ToolStripButton()
    Me.btnUpdate = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.btnCopy = New System.Windows.Forms.ToolStripButton()
    Me.btnCut = New System.Windows.Forms.ToolStripButton()
    Me.btnPaste = New System.Windows.Forms.ToolStripButton()
    Me.btnUndo = New System.Windows.Forms.ToolStripButton()
    Me.btnRedo = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.btnFind = New System.Windows.Forms.ToolStripButton()
    Me.btnFindNext = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
    Me.btnInsertTranslate = New System.Windows.Forms.ToolStripButton()
    Me.btnInsertDestroy = New System.Windows.Forms.ToolStripButton()
    Me.btnInsertPosition = New System.Windows.Forms.ToolStripButton()
    Me.btnInsertInstantiate = New System.Windows.Forms.ToolStripButton()
    Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
    Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
    Me.txtEdit = New System.Windows.Forms.RichTextBox()
    Me.dlgFont = New System.Windows.Forms.FontDialog()
    Me.mnuMainMenu.SuspendLayout()
    Me.ToolStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'mnuMainMenu
    '
    Me.mnuMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.編集ToolStripMenuItem, Me.検索ToolStripMenuItem, Me.命令挿入ToolStripMenuItem})
    Me.mnuMainMenu.Location = New System.Drawing.Point(0, 0)
    Me.mnuMainMenu.Name = "mnuMainMenu"
    Me.mnuMainMenu.Size = New System.Drawing.Size(800, 24)
    Me.mnuMainMenu.TabIndex = 0
    Me.mnuMainMenu.Text = "MenuStrip1"
    '
    'ファイルToolStripMenuItem
    '
    Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewDocument, Me.mnuOpen, Me.mnuUpdate, Me.mnuSave, Me.mnuQuit, Me.mnuConfig})
    Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
    Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
    Me.ファイルToolStripMenuItem.Text = "ファイル"
    '
    'mnuNewDocument
    '
    Me.mnuNewDocument.Name = "mnuNewDocument"
    Me.mnuNewDocument.Size = New System.Drawing.Size(194, 22)
    Me.mnuNewDocument.Text = "新規作成"
    '
    'mnuOpen
    '
    Me.mnuOpen.Name = "mnuOpen"
    Me.mnuOpen.Size = New System.Drawing.Size(194, 22)
    Me.mnuOpen.Text = "開く"
    '
    'mnuUpdate
    '
    Me.mnuUpdate.Name = "mnuUpdate"
    Me.mnuUpdate.Size = New System.Drawing.Size(194, 22)
    Me.mnuUpdate.Text = "上書き保存"
    '
    'mnuSave
    '
    Me.mnuSave.Name = "mnuSave"
    Me.mnuSave.Size = New System.Drawing.Size(194, 22)
    Me.mnuSave.Text = "ファイル名を指定して保存"
    '
    'mnuQuit
    '
    Me.mnuQuit.Name = "mnuQuit"
    Me.mnuQuit.Size = New System.Drawing.Size(194, 22)
    Me.mnuQuit.Text = "終了"
    '
    'mnuConfig
    '
    Me.mnuConfig.Name = "mnuConfig"
    Me.mnuConfig.Size = New System.Drawing.Size(194, 22)
    Me.mnuConfig.Text = "フォント設定"
    '
    '編集ToolStripMenuItem
    '
    Me.編集ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopy, Me.mnuCut, Me.mnuPaste, Me.mnuAllSelect, Me.mnuUndo, Me.mnuRedo})
    Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
    Me.編集ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
    Me.編集ToolStripMenuItem.Text = "編集"
    '
    'mnuCopy
    '
    Me.mnuCopy.Name = "mnuCopy"
    Me.mnuCopy.Size = New System.Drawing.Size(119, 22)
    Me.mnuCopy.Text = "コピー"
    '
    'mnuCut
    '
    Me.mnuCut.Name = "mnuCut"
    Me.mnuCut.Size = New System.Drawing.Size(119, 22)
    Me.mnuCut.Text = "切り取り"
    '
    'mnuPaste
    '
    Me.mnuPaste.Name = "mnuPaste"
    Me.mnuPaste.Size = New System.Drawing.Size(119, 22)
    Me.mnuPaste.Text = "貼り付け"
    '
    'mnuAllSelect
    '
    Me.mnuAllSelect.Name = "mnuAllSelect"
    Me.mnuAllSelect.Size = New System.Drawing.Size(119, 22)
    Me.mnuAllSelect.Text = "全て選択"
    '
    'mnuUndo
    '
    Me.mnuUndo.Name = "mnuUndo"
    Me.mnuUndo.Size = New System.Drawing.Size(119, 22)
    Me.mnuUndo.Text = "元に戻す"
    '
    'mnuRedo
    '
    Me.mnuRedo.Name = "mnuRedo"
    Me.mnuRedo.Size = New System.Drawing.Size(119, 22)
    Me.mnuRedo.Text = "やり直し"
    '
    '検索ToolStripMenuItem
    '
    Me.検索ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFind, Me.mnuNextFind})
    Me.検索ToolStripMenuItem.Name = "検索ToolStripMenuItem"
    Me.検索ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
    Me.検索ToolStripMenuItem.Text = "検索"
    '
    'mnuFind
    '
    Me.mnuFind.Name = "mnuFind"
    Me.mnuFind.Size = New System.Drawing.Size(119, 22)
    Me.mnuFind.Text = "検索"
    '
    'mnuNextFind
    '
    Me.mnuNextFind.Name = "mnuNextFind"
    Me.mnuNextFind.Size = New System.Drawing.Size(119, 22)
    Me.mnuNextFind.Text = "次を検索"
    '
    '命令挿入ToolStripMenuItem
    '
    Me.命令挿入ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertMove, Me.mnuInsertDestroy, Me.mnuInsertPosition, Me.mnuInsertCreate})
    Me.命令挿入ToolStripMenuItem.Name = "命令挿入ToolStripMenuItem"
    Me.命令挿入ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
    Me.命令挿入ToolStripMenuItem.Text = "命令挿入"
    '
    'mnuInsertMove
    '
    Me.mnuInsertMove.Name = "mnuInsertMove"
    Me.mnuInsertMove.Size = New System.Drawing.Size(150, 22)
    Me.mnuInsertMove.Text = "オブジェクト移動"
    '
    'mnuInsertDestroy
    '
    Me.mnuInsertDestroy.Name = "mnuInsertDestroy"
    Me.mnuInsertDestroy.Size = New System.Drawing.Size(150, 22)
    Me.mnuInsertDestroy.Text = "オブジェクト消去"
    '
    'mnuInsertPosition
    '
    Me.mnuInsertPosition.Name = "mnuInsertPosition"
    Me.mnuInsertPosition.Size = New System.Drawing.Size(150, 22)
    Me.mnuInsertPosition.Text = "位置取得"
    '
    'mnuInsertCreate
    '
    Me.mnuInsertCreate.Name = "mnuInsertCreate"
    Me.mnuInsertCreate.Size = New System.Drawing.Size(150, 22)
    Me.mnuInsertCreate.Text = "オブジェクト作成"
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewFile, Me.btnOpen, Me.btnUpdate, Me.ToolStripSeparator1, Me.btnCopy, Me.btnCut, Me.btnPaste, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator2, Me.btnFind, Me.btnFindNext, Me.ToolStripSeparator3, Me.btnInsertTranslate, Me.btnInsertDestroy, Me.btnInsertPosition, Me.btnInsertInstantiate})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(800, 25)
    Me.ToolStrip1.TabIndex = 1
    Me.ToolStrip1.Text = "ToolStrip1"
    '
    'btnNewFile
    '
    Me.btnNewFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnNewFile.Image = Global.UnityScriptEditor.My.Resources.Resources.Document
    Me.btnNewFile.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnNewFile.Name = "btnNewFile"
    Me.btnNewFile.Size = New System.Drawing.Size(23, 22)
    Me.btnNewFile.Text = "ToolStripButton1"
    Me.btnNewFile.ToolTipText = "新規作成"
    '
    'btnOpen
    '
    Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnOpen.Image = Global.UnityScriptEditor.My.Resources.Resources.Load
    Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnOpen.Name = "btnOpen"
    Me.btnOpen.Size = New System.Drawing.Size(23, 22)
    Me.btnOpen.Text = "ToolStripButton1"
    Me.btnOpen.ToolTipText = "開く"
    '
    'btnUpdate
    '
    Me.btnUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnUpdate.Image = Global.UnityScriptEditor.My.Resources.Resources.Save
    Me.btnUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnUpdate.Name = "btnUpdate"
    Me.btnUpdate.Size = New System.Drawing.Size(23, 22)
    Me.btnUpdate.Text = "ToolStripButton1"
    Me.btnUpdate.ToolTipText = "上書き保存"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
    '
    'btnCopy
    '
    Me.btnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnCopy.Image = Global.UnityScriptEditor.My.Resources.Resources.Copy
    Me.btnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnCopy.Name = "btnCopy"
    Me.btnCopy.Size = New System.Drawing.Size(23, 22)
    Me.btnCopy.Text = "ToolStripButton1"
    Me.btnCopy.ToolTipText = "コピー"
    '
    'btnCut
    '
    Me.btnCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnCut.Image = Global.UnityScriptEditor.My.Resources.Resources.Cut
    Me.btnCut.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnCut.Name = "btnCut"
    Me.btnCut.Size = New System.Drawing.Size(23, 22)
    Me.btnCut.Text = "ToolStripButton1"
    Me.btnCut.ToolTipText = "切り取り"
    '
    'btnPaste
    '
    Me.btnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnPaste.Image = Global.UnityScriptEditor.My.Resources.Resources.Paste
    Me.btnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnPaste.Name = "btnPaste"
    Me.btnPaste.Size = New System.Drawing.Size(23, 22)
    Me.btnPaste.Text = "ToolStripButton1"
    Me.btnPaste.ToolTipText = "貼り付け"
    '
    'btnUndo
    '
    Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnUndo.Image = Global.UnityScriptEditor.My.Resources.Resources.Undo
    Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnUndo.Name = "btnUndo"
    Me.btnUndo.Size = New System.Drawing.Size(23, 22)
    Me.btnUndo.Text = "ToolStripButton1"
    Me.btnUndo.ToolTipText = "元に戻す"
    '
    'btnRedo
    '
    Me.btnRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnRedo.Image = Global.UnityScriptEditor.My.Resources.Resources.Redo
    Me.btnRedo.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnRedo.Name = "btnRedo"
    Me.btnRedo.Size = New System.Drawing.Size(23, 22)
    Me.btnRedo.Text = "ToolStripButton1"
    Me.btnRedo.ToolTipText = "やり直す"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
    '
    'btnFind
    '
    Me.btnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnFind.Image = Global.UnityScriptEditor.My.Resources.Resources.Search
    Me.btnFind.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnFind.Name = "btnFind"
    Me.btnFind.Size = New System.Drawing.Size(23, 22)
    Me.btnFind.Text = "ToolStripButton1"
    Me.btnFind.ToolTipText = "検索"
    '
    'btnFindNext
    '
    Me.btnFindNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.btnFindNext.Image = Global.UnityScriptEditor.My.Resources.Resources.SearchGo
    Me.btnFindNext.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnFindNext.Name = "btnFindNext"
    Me.btnFindNext.Size = New System.Drawing.Size(23, 22)
    Me.btnFindNext.Text = "ToolStripButton1"
    Me.btnFindNext.ToolTipText = "次を検索"
    '
    'ToolStripSeparator3
    '
    Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
    Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
    '
    'btnInsertTranslate
    '
    Me.btnInsertTranslate.Image = Global.UnityScriptEditor.My.Resources.Resources.PenThree
    Me.btnInsertTranslate.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnInsertTranslate.Name = "btnInsertTranslate"
    Me.btnInsertTranslate.Size = New System.Drawing.Size(73, 22)
    Me.btnInsertTranslate.Text = "Translate"
    Me.btnInsertTranslate.ToolTipText = "オブジェクト移動"
    '
    'btnInsertDestroy
    '
    Me.btnInsertDestroy.Image = Global.UnityScriptEditor.My.Resources.Resources.PenThree
    Me.btnInsertDestroy.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnInsertDestroy.Name = "btnInsertDestroy"
    Me.btnInsertDestroy.Size = New System.Drawing.Size(67, 22)
    Me.btnInsertDestroy.Text = "Destroy"
    Me.btnInsertDestroy.ToolTipText = "オブジェクト消去"
    '
    'btnInsertPosition
    '
    Me.btnInsertPosition.Image = Global.UnityScriptEditor.My.Resources.Resources.PenThree
    Me.btnInsertPosition.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnInsertPosition.Name = "btnInsertPosition"
    Me.btnInsertPosition.Size = New System.Drawing.Size(70, 22)
    Me.btnInsertPosition.Text = "position"
    Me.btnInsertPosition.ToolTipText = "位置取得"
    '
    'btnInsertInstantiate
    '
    Me.btnInsertInstantiate.Image = Global.UnityScriptEditor.My.Resources.Resources.PenThree
    Me.btnInsertInstantiate.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnInsertInstantiate.Name = "btnInsertInstantiate"
    Me.btnInsertInstantiate.Size = New System.Drawing.Size(82, 22)
    Me.btnInsertInstantiate.Text = "Instantiate"
    Me.btnInsertInstantiate.ToolTipText = "オブジェクト生成"
    '
    'dlgOpen
    '
    Me.dlgOpen.FileName = "OpenFileDialog1"
    '
    'txtEdit
    '
    Me.txtEdit.AcceptsTab = True
    Me.txtEdit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtEdit.Location = New System.Drawing.Point(6, 61)
    Me.txtEdit.Name = "txtEdit"
    Me.txtEdit.Size = New System.Drawing.Size(782, 377)
    Me.txtEdit.TabIndex = 2
    Me.txtEdit.Text = ""
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(800, 450)
    Me.Controls.Add(Me.txtEdit)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.mnuMainMenu)
    Me.MainMenuStrip = Me.mnuMainMenu
    Me.Name = "Form1"
    Me.Text = "Form1"
    Me.mnuMainMenu.ResumeLayout(False)
    Me.mnuMainMenu.PerformLayout()
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents mnuMainMenu As MenuStrip
  Friend WithEvents ToolStrip1 As ToolStrip
  Friend WithEvents ファイルToolStripMenuItem As ToolStripMenuItem
  Friend WithEvents mnuNewDocument As ToolStripMenuItem
  Friend WithEvents mnuOpen As ToolStripMenuItem
  Friend WithEvents mnuUpdate As ToolStripMenuItem
  Friend WithEvents mnuSave As ToolStripMenuItem
  Friend WithEvents dlgOpen As OpenFileDialog
  Friend WithEvents dlgSave As SaveFileDialog
  Friend WithEvents mnuQuit As ToolStripMenuItem
  Friend WithEvents txtEdit As RichTextBox
  Friend WithEvents 編集ToolStripMenuItem As ToolStripMenuItem
  Friend WithEvents mnuCopy As ToolStripMenuItem
  Friend WithEvents mnuCut As ToolStripMenuItem
  Friend WithEvents mnuPaste As ToolStripMenuItem
  Friend WithEvents mnuAllSelect As ToolStripMenuItem
  Friend WithEvents mnuUndo As ToolStripMenuItem
  Friend WithEvents mnuRedo As ToolStripMenuItem
  Friend WithEvents 検索ToolStripMenuItem As ToolStripMenuItem
  Friend WithEvents mnuFind As ToolStripMenuItem
  Friend WithEvents mnuNextFind As ToolStripMenuItem
  Friend WithEvents 命令挿入ToolStripMenuItem As ToolStripMenuItem
  Friend WithEvents mnuInsertMove As ToolStripMenuItem
  Friend WithEvents mnuInsertDestroy As ToolStripMenuItem
  Friend WithEvents mnuInsertPosition As ToolStripMenuItem
  Friend WithEvents mnuInsertCreate As ToolStripMenuItem
  Friend WithEvents btnNewFile As ToolStripButton
  Friend WithEvents btnOpen As ToolStripButton
  Friend WithEvents btnUpdate As ToolStripButton
  Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
  Friend WithEvents btnCopy As ToolStripButton
  Friend WithEvents btnCut As ToolStripButton
  Friend WithEvents btnPaste As ToolStripButton
  Friend WithEvents btnUndo As ToolStripButton
  Friend WithEvents btnRedo As ToolStripButton
  Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
  Friend WithEvents btnFind As ToolStripButton
  Friend WithEvents btnFindNext As ToolStripButton
  Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
  Friend WithEvents btnInsertTranslate As ToolStripButton
  Friend WithEvents btnInsertDestroy As ToolStripButton
  Friend WithEvents btnInsertPosition As ToolStripButton
  Friend WithEvents btnInsertInstantiate As ToolStripButton
  Friend WithEvents mnuConfig As ToolStripMenuItem
  Friend WithEvents dlgFont As FontDialog
End Class
