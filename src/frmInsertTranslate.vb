''' <summary>
''' On OK, unless isEmptyInput returns True, stores a transform.Translate statement built from the
''' X, Y, Z boxes as typed and closes with OK.
''' </summary>
Public Class frmInsertTranslate
  '----------------------------------------------------
  'OK: 移動の命令を返す
  '----------------------------------------------------
  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
    If isEmptyInput(txtX, txtY, txtZ) Then
      Exit Sub
    End If
    returnCommand = "transform.Translate(" & txtX.Text & ", " & txtY.Text & ", " & txtZ.Text & ");"
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
  End Sub
End Class
