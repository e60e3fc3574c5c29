<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlMat = New System.Windows.Forms.Panel
        Me.lblWaku = New System.Windows.Forms.Label
        Me.pnlStatus = New System.Windows.Forms.Panel
        Me.lblBan = New System.Windows.Forms.Label
        Me.lblCount = New System.Windows.Forms.Label
        Me.lblPear2 = New System.Windows.Forms.Label
        Me.lblPear1 = New System.Windows.Forms.Label
        Me.lblPlayer2 = New System.Windows.Forms.Label
        Me.lblPlayer1 = New System.Windows.Forms.Label
        Me.pnlMat.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMat
        '
        Me.pnlMat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlMat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMat.Controls.Add(Me.lblWaku)
        Me.pnlMat.Location = New System.Drawing.Point(3, 3)
        Me.pnlMat.Name = "pnlMat"
        Me.pnlMat.Size = New System.Drawing.Size(475, 348)
        Me.pnlMat.TabIndex = 1
        '
        'lblWaku
        '
        Me.lblWaku.BackColor = System.Drawing.Color.Red
        Me.lblWaku.Location = New System.Drawing.Point(327, 239)
        Me.lblWaku.Name = "lblWaku"
        Me.lblWaku.Size = New System.Drawing.Size(106, 74)
        Me.lblWaku.TabIndex = 0
        Me.lblWaku.Visible = False
        '
        'pnlStatus
        '
        Me.pnlStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlStatus.Controls.Add(Me.lblBan)
        Me.pnlStatus.Controls.Add(Me.lblCount)
        Me.pnlStatus.Controls.Add(Me.lblPear2)
        Me.pnlStatus.Controls.Add(Me.lblPear1)
        Me.pnlStatus.Controls.Add(Me.lblPlayer2)
        Me.pnlStatus.Controls.Add(Me.lblPlayer1)
        Me.pnlStatus.Location = New System.Drawing.Point(506, 3)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(200, 323)
        Me.pnlStatus.TabIndex = 4
        '
        'lblBan
        '
        Me.lblBan.AutoSize = True
        Me.lblBan.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBan.ForeColor = System.Drawing.Color.Blue
        Me.lblBan.Location = New System.Drawing.Point(13, 265)
        Me.lblBan.Name = "lblBan"
        Me.lblBan.Size = New System.Drawing.Size(51, 15)
        Me.lblBan.TabIndex = 8
        Me.lblBan.Text = "lblBan"
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.Blue
        Me.lblCount.Location = New System.Drawing.Point(13, 87)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(43, 15)
        Me.lblCount.TabIndex = 7
        Me.lblCount.Text = "####"
        '
        'lblPear2
        '
        Me.lblPear2.AutoSize = True
        Me.lblPear2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPear2.Location = New System.Drawing.Point(28, 165)
        Me.lblPear2.Name = "lblPear2"
        Me.lblPear2.Size = New System.Drawing.Size(25, 15)
        Me.lblPear2.TabIndex = 4
        Me.lblPear2.Text = "##"
        '
        'lblPear1
        '
        Me.lblPear1.AutoSize = True
        Me.lblPear1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPear1.Location = New System.Drawing.Point(28, 42)
        Me.lblPear1.Name = "lblPear1"
        Me.lblPear1.Size = New System.Drawing.Size(25, 15)
        Me.lblPear1.TabIndex = 2
        Me.lblPear1.Text = "##"
        '
        'lblPlayer2
        '
        Me.lblPlayer2.AutoSize = True
        Me.lblPlayer2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlayer2.Location = New System.Drawing.Point(13, 141)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.Size = New System.Drawing.Size(77, 15)
        Me.lblPlayer2.TabIndex = 1
        Me.lblPlayer2.Text = "lblPlayer2"
        '
        'lblPlayer1
        '
        Me.lblPlayer1.AutoSize = True
        Me.lblPlayer1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlayer1.Location = New System.Drawing.Point(13, 18)
        Me.lblPlayer1.Name = "lblPlayer1"
        Me.lblPlayer1.Size = New System.Drawing.Size(77, 15)
        Me.lblPlayer1.TabIndex = 0
        Me.lblPlayer1.Text = "lblPlayer1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(887, 595)
        Me.Controls.Add(Me.pnlStatus)
        Me.Controls.Add(Me.pnlMat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "アルバムde神経衰弱"
        Me.pnlMat.ResumeLayout(False)
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlStatus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlMat As System.Windows.Forms.Panel
    Friend WithEvents lblWaku As System.Windows.Forms.Label
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents lblPlayer1 As System.Windows.Forms.Label
    Friend WithEvents lblPear2 As System.Windows.Forms.Label
    Friend WithEvents lblPear1 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer2 As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblBan As System.Windows.Forms.Label

End Class
