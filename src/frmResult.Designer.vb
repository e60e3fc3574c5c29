<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResult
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResult))
    Me.Label4 = New System.Windows.Forms.Label
    Me.lblPear2 = New System.Windows.Forms.Label
    Me.lblPear1 = New System.Windows.Forms.Label
    Me.lblPlayer2 = New System.Windows.Forms.Label
    Me.lblPlayer1 = New System.Windows.Forms.Label
    Me.lblCount = New System.Windows.Forms.Label
    Me.lblMes = New System.Windows.Forms.Label
    Me.btnClose = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("HGP創英角ﾎﾟｯﾌﾟ体", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
    Me.Label4.Location = New System.Drawing.Point(109, 20)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(514, 64)
    Me.Label4.TabIndex = 14
    Me.Label4.Text = "お疲れ様でした！"
    '
    'lblPear2
    '
    Me.lblPear2.AutoSize = True
    Me.lblPear2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblPear2.Location = New System.Drawing.Point(422, 159)
    Me.lblPear2.Name = "lblPear2"
    Me.lblPear2.Size = New System.Drawing.Size(31, 19)
    Me.lblPear2.TabIndex = 18
    Me.lblPear2.Text = "##"
    '
    'lblPear1
    '
    Me.lblPear1.AutoSize = True
    Me.lblPear1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblPear1.Location = New System.Drawing.Point(243, 159)
    Me.lblPear1.Name = "lblPear1"
    Me.lblPear1.Size = New System.Drawing.Size(31, 19)
    Me.lblPear1.TabIndex = 17
    Me.lblPear1.Text = "##"
    '
    'lblPlayer2
    '
    Me.lblPlayer2.AutoSize = True
    Me.lblPlayer2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblPlayer2.Location = New System.Drawing.Point(407, 135)
    Me.lblPlayer2.Name = "lblPlayer2"
    Me.lblPlayer2.Size = New System.Drawing.Size(97, 19)
    Me.lblPlayer2.TabIndex = 16
    Me.lblPlayer2.Text = "lblPlayer2"
    '
    'lblPlayer1
    '
    Me.lblPlayer1.AutoSize = True
    Me.lblPlayer1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblPlayer1.Location = New System.Drawing.Point(228, 135)
    Me.lblPlayer1.Name = "lblPlayer1"
    Me.lblPlayer1.Size = New System.Drawing.Size(97, 19)
    Me.lblPlayer1.TabIndex = 15
    Me.lblPlayer1.Text = "lblPlayer1"
    '
    'lblCount
    '
    Me.lblCount.AutoSize = True
    Me.lblCount.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblCount.ForeColor = System.Drawing.Color.Black
    Me.lblCount.Location = New System.Drawing.Point(340, 135)
    Me.lblCount.Name = "lblCount"
    Me.lblCount.Size = New System.Drawing.Size(53, 19)
    Me.lblCount.TabIndex = 19
    Me.lblCount.Text = "####"
    '
    'lblMes
    '
    Me.lblMes.AutoSize = True
    Me.lblMes.Font = New System.Drawing.Font("HGP創英角ﾎﾟｯﾌﾟ体", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblMes.ForeColor = System.Drawing.Color.MediumSeaGreen
    Me.lblMes.Location = New System.Drawing.Point(12, 266)
    Me.lblMes.Name = "lblMes"
    Me.lblMes.Size = New System.Drawing.Size(647, 64)
    Me.lblMes.TabIndex = 20
    Me.lblMes.Text = "神経衰弱さんの勝ち！"
    '
    'btnClose
    '
    Me.btnClose.Location = New System.Drawing.Point(329, 367)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(75, 23)
    Me.btnClose.TabIndex = 21
    Me.btnClose.Text = "おしまい"
    Me.btnClose.UseVisualStyleBackColor = True
    '
    'frmResult
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Lavender
    Me.ClientSize = New System.Drawing.Size(732, 407)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.lblMes)
    Me.Controls.Add(Me.lblCount)
    Me.Controls.Add(Me.lblPear2)
    Me.Controls.Add(Me.lblPear1)
    Me.Controls.Add(Me.lblPlayer2)
    Me.Controls.Add(Me.lblPlayer1)
    Me.Controls.Add(Me.Label4)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmResult"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "終了"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents lblPear2 As System.Windows.Forms.Label
  Friend WithEvents lblPear1 As System.Windows.Forms.Label
  Friend WithEvents lblPlayer2 As System.Windows.Forms.Label
  Friend WithEvents lblPlayer1 As System.Windows.Forms.Label
  Friend WithEvents lblCount As System.Windows.Forms.Label
  Friend WithEvents lblMes As System.Windows.Forms.Label
  Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
