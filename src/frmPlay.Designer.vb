<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlay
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

  'Windows フォーム デザイナーで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
  'Windows フォーム デザイナーを使用して変更できます。  
  'コード エディターを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.lblPlay = New System.Windows.Forms.Label
    Me.btnClose = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblPlay
    '
    Me.lblPlay.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblPlay.Location = New System.Drawing.Point(12, 12)
    Me.lblPlay.Name = "lblPlay"
    Me.lblPlay.Size = New System.Drawing.Size(708, 240)
    Me.lblPlay.TabIndex = 0
    Me.lblPlay.Text = "１．「使用するフォルダ」に画像や写真の入ったフォルダを「参照」で選ぶか入力して、「フォルダ決定」を押します。" & vbCrLf & _
      "　　フォルダの中（中のフォルダも含む）の .jpg .JPG .gif .png .bmp ファイルの数が表示されます。" & vbCrLf & _
      "２．使用する画像/写真の数を入れます（最大28まで）。一つの画像/写真が、同じ絵の二枚のカードになります。" & vbCrLf & _
      "３．一人で遊ぶか二人で遊ぶかを選び、名前を入れます（４文字まで）。" & vbCrLf & _
      "　　二人で遊ぶときは、二人目の相手を「人」か「コンピュータ」から選びます。" & vbCrLf & _
      "　　コンピュータの強さは、赤子・並・上・神の４つです。" & vbCrLf & _
      "４．カードの色を選んで、「スタート」を押します。" & vbCrLf & _
      "５．一人目はマウスでカードをクリックしてめくります。" & vbCrLf & _
      "　　二人目はテンキーの 8・2・4・6 で赤い枠を上下左右に動かし、スペースキーでめくります。" & vbCrLf & _
      "６．二枚が同じ絵ならペアです。その画像/写真が表示され、同じ人が続けてめくります。" & vbCrLf & _
      "　　違う絵なら裏に戻り、相手の番になります。" & vbCrLf & _
      "７．カードがすべてなくなったら終わりです。" & vbCrLf & _
      "　　一人のときは命中率とめくった回数、二人のときは勝った人が表示されます。"
    '
    'btnClose
    '
    Me.btnClose.Location = New System.Drawing.Point(329, 264)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(75, 23)
    Me.btnClose.TabIndex = 1
    Me.btnClose.Text = "閉じる"
    Me.btnClose.UseVisualStyleBackColor = True
    '
    'frmPlay
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Lavender
    Me.ClientSize = New System.Drawing.Size(732, 299)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.lblPlay)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmPlay"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "遊び方"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lblPlay As System.Windows.Forms.Label
  Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
