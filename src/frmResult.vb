''' <summary>
''' Shows the end-of-game result by copying either the flip count or both players' names and pair
''' counts from the owning frmMain, chosen by mdlProperty.Mode, plus a message the caller passes in
''' through Tag.
''' </summary>
Public Class frmResult

  Private Sub frmResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
  Handles MyBase.Load

    ' The caller must show this form with a frmMain as Owner, because both modes read that form's
    ' labels.
    Dim frm As frmMain = CType(Me.Owner, frmMain)

    Select Case mdlProperty.Mode
      Case "ONE"
        Me.lblPlayer1.Visible = False
        Me.lblPear1.Visible = False
        Me.lblPlayer2.Visible = False
        Me.lblPear2.Visible = False
        Me.lblCount.Text = "めくった回数：" & _
                          Strings.Left(frm.lblCount.Text, Len(frm.lblCount.Text) - 1)
        ' Centers by integer division: a 300-wide client area and a 100-wide label give Left 100.
        Me.lblCount.Left = Me.ClientSize.Width \ 2 - Me.lblCount.Width \ 2
      Case "TWO"
        Me.lblCount.Visible = False
        Me.lblPlayer1.Text = frm.lblPlayer1.Text
        Me.lblPear1.Text = frm.lblPear1.Text
        Me.lblPlayer2.Text = frm.lblPlayer2.Text
        Me.lblPear2.Text = frm.lblPear2.Text
    End Select

    ' Tag must be set before showing, since ToString is called on it unguarded.
    Me.lblMes.Text = Me.Tag.ToString
    Me.lblMes.Left = Me.ClientSize.Width \ 2 - Me.lblMes.Width \ 2

  End Sub

  Private Sub btnClose_Click(ByVal sender As System.Object, _
  ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

End Class
