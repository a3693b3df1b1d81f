''' <summary>
''' On OK, unless isEmptyInput returns True, stores an Instantiate statement built verbatim from the
''' name and X, Y, Z boxes in returnCommand and closes with OK.
''' </summary>
Public Class frmInsertInstantiate
  '----------------------------------------------------
  'OK: オブジェクト生成の命令を返す
  '----------------------------------------------------
  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
    If isEmptyInput(txtName, txtX, txtY, txtZ) Then
      Exit Sub
    End If
    returnCommand = "Instantiate(" & txtName.Text & ", new Vector3(" & txtX.Text & ", " & txtY.Text & ", " & txtZ.Text & "), Quaternion.identity);"
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
  End Sub
End Class
