<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsertInstantiate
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
    Me.lblName = New System.Windows.Forms.Label()
    Me.txtName = New System.Windows.Forms.TextBox()
    Me.lblX = New System.Windows.Forms.Label()
    Me.txtX = New System.Windows.Forms.TextBox()
    Me.lblY = New System.Windows.Forms.Label()
    Me.txtY = New System.Windows.Forms.TextBox()
    Me.lblZ = New System.Windows.Forms.Label()
    Me.txtZ = New System.Windows.Forms.TextBox()
    Me.btnOK = New System.Windows.Forms.Button()
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'lblName
    '
    Me.lblName.AutoSize = True
    Me.lblName.Location = New System.Drawing.Point(12, 15)
    Me.lblName.Name = "lblName"
    Me.lblName.TabIndex = 0
    Me.lblName.Text = "元のオブジェクト"
    '
    'txtName
    '
    Me.txtName.Location = New System.Drawing.Point(110, 12)
    Me.txtName.Name = "txtName"
    Me.txtName.Size = New System.Drawing.Size(120, 19)
    Me.txtName.TabIndex = 1
    Me.txtName.Text = "prefab"
    '
    'lblX
    '
    Me.lblX.AutoSize = True
    Me.lblX.Location = New System.Drawing.Point(12, 42)
    Me.lblX.Name = "lblX"
    Me.lblX.TabIndex = 2
    Me.lblX.Text = "X"
    '
    'txtX
    '
    Me.txtX.Location = New System.Drawing.Point(110, 39)
    Me.txtX.Name = "txtX"
    Me.txtX.Size = New System.Drawing.Size(120, 19)
    Me.txtX.TabIndex = 3
    Me.txtX.Text = "0"
    '
    'lblY
    '
    Me.lblY.AutoSize = True
    Me.lblY.Location = New System.Drawing.Point(12, 69)
    Me.lblY.Name = "lblY"
    Me.lblY.TabIndex = 4
    Me.lblY.Text = "Y"
    '
    'txtY
    '
    Me.txtY.Location = New System.Drawing.Point(110, 66)
    Me.txtY.Name = "txtY"
    Me.txtY.Size = New System.Drawing.Size(120, 19)
    Me.txtY.TabIndex = 5
    Me.txtY.Text = "0"
    '
    'lblZ
    '
    Me.lblZ.AutoSize = True
    Me.lblZ.Location = New System.Drawing.Point(12, 96)
    Me.lblZ.Name = "lblZ"
    Me.lblZ.TabIndex = 6
    Me.lblZ.Text = "Z"
    '
    'txtZ
    '
    Me.txtZ.Location = New System.Drawing.Point(110, 93)
    Me.txtZ.Name = "txtZ"
    Me.txtZ.Size = New System.Drawing.Size(120, 19)
    Me.txtZ.TabIndex = 7
    Me.txtZ.Text = "0"
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(74, 123)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 23)
    Me.btnOK.TabIndex = 8
    Me.btnOK.Text = "OK"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(155, 123)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 9
    Me.btnCancel.Text = "キャンセル"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'frmInsertInstantiate
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(244, 158)
    Me.Controls.Add(Me.lblName)
    Me.Controls.Add(Me.txtName)
    Me.Controls.Add(Me.lblX)
    Me.Controls.Add(Me.txtX)
    Me.Controls.Add(Me.lblY)
    Me.Controls.Add(Me.txtY)
    Me.Controls.Add(Me.lblZ)
    Me.Controls.Add(Me.txtZ)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.btnCancel)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmInsertInstantiate"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "オブジェクト生成"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents lblName As Label
  Friend WithEvents txtName As TextBox
  Friend WithEvents lblX As Label
  Friend WithEvents txtX As TextBox
  Friend WithEvents lblY As Label
  Friend WithEvents txtY As TextBox
  Friend WithEvents lblZ As Label
  Friend WithEvents txtZ As TextBox
  Friend WithEvents btnOK As Button
  Friend WithEvents btnCancel As Button
End Class
