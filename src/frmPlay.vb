''' <summary>
''' Holds the rules text that the tests read from lblPlay; btnClose just closes the window.
''' </summary>
Public Class frmPlay

  Private Sub btnClose_Click(ByVal sender As System.Object, _
  ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

End Class
