''' <summary>
''' Shows the picture at the path a caller stores in Tag before showing the form, loading it on Load
''' and disposing it when the form closes.
''' </summary>
Public Class frmPicture

  Private Sub frmPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
  Handles MyBase.Load

    ' Tag holds the path of the pair's picture.
    Me.picPicture.Image = Image.FromFile(Me.Tag.ToString)

  End Sub

  Private Sub frmPicture_FormClosed(ByVal sender As System.Object, _
  ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    Me.picPicture.Image.Dispose()
  End Sub

  Private Sub btnClose_Click(ByVal sender As System.Object, _
  ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

End Class
