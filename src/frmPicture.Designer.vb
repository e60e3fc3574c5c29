<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicture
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
    Me.picPicture = New System.Windows.Forms.PictureBox
    Me.btnClose = New System.Windows.Forms.Button
    CType(Me.picPicture, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'picPicture
    '
    Me.picPicture.BackColor = System.Drawing.Color.White
    Me.picPicture.Location = New System.Drawing.Point(12, 12)
    Me.picPicture.Name = "picPicture"
    Me.picPicture.Size = New System.Drawing.Size(560, 420)
    Me.picPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
    Me.picPicture.TabIndex = 0
    Me.picPicture.TabStop = False
    '
    'btnClose
    '
    Me.btnClose.Location = New System.Drawing.Point(254, 444)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(75, 23)
    Me.btnClose.TabIndex = 1
    Me.btnClose.Text = "閉じる"
    Me.btnClose.UseVisualStyleBackColor = True
    '
    'frmPicture
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Lavender
    Me.ClientSize = New System.Drawing.Size(584, 479)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.picPicture)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmPicture"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "ペア獲得！"
    CType(Me.picPicture, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents picPicture As System.Windows.Forms.PictureBox
  Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
