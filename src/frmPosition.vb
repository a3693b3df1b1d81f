''' <summary>
''' On OK, unless isEmptyInput returns True, stores a statement declaring txtName's variable as
''' transform.position and closes with OK.
''' </summary>
Public Class frmPosition
  '----------------------------------------------------
  'OK: 位置取得の命令を返す
  '----------------------------------------------------
  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
    If isEmptyInput(txtName) Then
      Exit Sub
    End If
    returnCommand = "Vector3 " & txtName.Text & " = transform.position;"
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
  End Sub
End Class
