<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTitle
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTitle))
        Me.txtPath = New System.Windows.Forms.TextBox
        Me.btnStart = New System.Windows.Forms.Button
        Me.txtUsePictureCount = New System.Windows.Forms.TextBox
        Me.lblAllPictureCount = New System.Windows.Forms.Label
        Me.btnPicture = New System.Windows.Forms.Button
        Me.rdbOne = New System.Windows.Forms.RadioButton
        Me.txtPlayer1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdbTwo = New System.Windows.Forms.RadioButton
        Me.lblPlayer2 = New System.Windows.Forms.Label
        Me.txtPlayer2 = New System.Windows.Forms.TextBox
        Me.rdbCom = New System.Windows.Forms.RadioButton
        Me.rdbMan = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRef = New System.Windows.Forms.Button
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.grbStr = New System.Windows.Forms.GroupBox
        Me.rdbGod = New System.Windows.Forms.RadioButton
        Me.rdbChild = New System.Windows.Forms.RadioButton
        Me.rdbExpert = New System.Windows.Forms.RadioButton
        Me.rdbStandard = New System.Windows.Forms.RadioButton
        Me.grbMan = New System.Windows.Forms.GroupBox
        Me.grbName = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnPlay = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnColor = New System.Windows.Forms.Button
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grbStr.SuspendLayout()
        Me.grbMan.SuspendLayout()
        Me.grbName.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(6, 18)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(597, 19)
        Me.txtPath.TabIndex = 0
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnStart.ForeColor = System.Drawing.Color.Blue
        Me.btnStart.Location = New System.Drawing.Point(269, 531)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(144, 39)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "スタート"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'txtUsePictureCount
        '
        Me.txtUsePictureCount.Location = New System.Drawing.Point(9, 48)
        Me.txtUsePictureCount.Name = "txtUsePictureCount"
        Me.txtUsePictureCount.Size = New System.Drawing.Size(40, 19)
        Me.txtUsePictureCount.TabIndex = 3
        '
        'lblAllPictureCount
        '
        Me.lblAllPictureCount.AutoSize = True
        Me.lblAllPictureCount.Location = New System.Drawing.Point(181, 24)
        Me.lblAllPictureCount.Name = "lblAllPictureCount"
        Me.lblAllPictureCount.Size = New System.Drawing.Size(11, 12)
        Me.lblAllPictureCount.TabIndex = 4
        Me.lblAllPictureCount.Text = "0"
        '
        'btnPicture
        '
        Me.btnPicture.Location = New System.Drawing.Point(272, 60)
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.Size = New System.Drawing.Size(75, 23)
        Me.btnPicture.TabIndex = 5
        Me.btnPicture.Text = "フォルダ決定"
        Me.btnPicture.UseVisualStyleBackColor = True
        '
        'rdbOne
        '
        Me.rdbOne.AutoSize = True
        Me.rdbOne.Checked = True
        Me.rdbOne.Location = New System.Drawing.Point(6, 18)
        Me.rdbOne.Name = "rdbOne"
        Me.rdbOne.Size = New System.Drawing.Size(79, 16)
        Me.rdbOne.TabIndex = 6
        Me.rdbOne.TabStop = True
        Me.rdbOne.Text = "一人で遊ぶ"
        Me.rdbOne.UseVisualStyleBackColor = True
        '
        'txtPlayer1
        '
        Me.txtPlayer1.Location = New System.Drawing.Point(53, 17)
        Me.txtPlayer1.MaxLength = 4
        Me.txtPlayer1.Name = "txtPlayer1"
        Me.txtPlayer1.Size = New System.Drawing.Size(71, 19)
        Me.txtPlayer1.TabIndex = 7
        Me.txtPlayer1.Text = "P_1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "一人目"
        '
        'rdbTwo
        '
        Me.rdbTwo.AutoSize = True
        Me.rdbTwo.Location = New System.Drawing.Point(6, 40)
        Me.rdbTwo.Name = "rdbTwo"
        Me.rdbTwo.Size = New System.Drawing.Size(79, 16)
        Me.rdbTwo.TabIndex = 9
        Me.rdbTwo.Text = "二人で遊ぶ"
        Me.rdbTwo.UseVisualStyleBackColor = True
        '
        'lblPlayer2
        '
        Me.lblPlayer2.AutoSize = True
        Me.lblPlayer2.Location = New System.Drawing.Point(6, 45)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.Size = New System.Drawing.Size(41, 12)
        Me.lblPlayer2.TabIndex = 11
        Me.lblPlayer2.Text = "二人目"
        '
        'txtPlayer2
        '
        Me.txtPlayer2.Location = New System.Drawing.Point(53, 42)
        Me.txtPlayer2.MaxLength = 4
        Me.txtPlayer2.Name = "txtPlayer2"
        Me.txtPlayer2.Size = New System.Drawing.Size(71, 19)
        Me.txtPlayer2.TabIndex = 10
        Me.txtPlayer2.Text = "P_2"
        '
        'rdbCom
        '
        Me.rdbCom.AutoSize = True
        Me.rdbCom.Location = New System.Drawing.Point(6, 40)
        Me.rdbCom.Name = "rdbCom"
        Me.rdbCom.Size = New System.Drawing.Size(75, 16)
        Me.rdbCom.TabIndex = 2
        Me.rdbCom.Text = "コンピュータ"
        Me.rdbCom.UseVisualStyleBackColor = True
        '
        'rdbMan
        '
        Me.rdbMan.AutoSize = True
        Me.rdbMan.Checked = True
        Me.rdbMan.Location = New System.Drawing.Point(6, 18)
        Me.rdbMan.Name = "rdbMan"
        Me.rdbMan.Size = New System.Drawing.Size(35, 16)
        Me.rdbMan.TabIndex = 1
        Me.rdbMan.TabStop = True
        Me.rdbMan.Text = "人"
        Me.rdbMan.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("HGP創英角ﾎﾟｯﾌﾟ体", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(124, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(426, 97)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "神経衰弱"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("HGP創英角ﾎﾟｯﾌﾟ体", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.Label5.Location = New System.Drawing.Point(95, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(493, 35)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "持っている好きな画像や写真で、"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRef)
        Me.GroupBox1.Controls.Add(Me.txtPath)
        Me.GroupBox1.Controls.Add(Me.btnPicture)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 173)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(659, 89)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "使用するフォルダ"
        '
        'btnRef
        '
        Me.btnRef.Location = New System.Drawing.Point(609, 16)
        Me.btnRef.Name = "btnRef"
        Me.btnRef.Size = New System.Drawing.Size(44, 23)
        Me.btnRef.TabIndex = 6
        Me.btnRef.Text = "参照"
        Me.btnRef.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtUsePictureCount)
        Me.GroupBox2.Controls.Add(Me.lblAllPictureCount)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 268)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(324, 89)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "使用する画像/写真ファイル数"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(55, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "※最大 28　まで"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "フォルダ内の画像/写真ファイル数："
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.grbStr)
        Me.GroupBox3.Controls.Add(Me.grbMan)
        Me.GroupBox3.Controls.Add(Me.grbName)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(12, 363)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(659, 140)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "プレイヤー"
        '
        'grbStr
        '
        Me.grbStr.Controls.Add(Me.rdbGod)
        Me.grbStr.Controls.Add(Me.rdbChild)
        Me.grbStr.Controls.Add(Me.rdbExpert)
        Me.grbStr.Controls.Add(Me.rdbStandard)
        Me.grbStr.ForeColor = System.Drawing.Color.Black
        Me.grbStr.Location = New System.Drawing.Point(435, 18)
        Me.grbStr.Name = "grbStr"
        Me.grbStr.Size = New System.Drawing.Size(136, 111)
        Me.grbStr.TabIndex = 19
        Me.grbStr.TabStop = False
        Me.grbStr.Text = "コンピュータの強さ"
        '
        'rdbGod
        '
        Me.rdbGod.AutoSize = True
        Me.rdbGod.Location = New System.Drawing.Point(6, 84)
        Me.rdbGod.Name = "rdbGod"
        Me.rdbGod.Size = New System.Drawing.Size(35, 16)
        Me.rdbGod.TabIndex = 4
        Me.rdbGod.Text = "神"
        Me.rdbGod.UseVisualStyleBackColor = True
        '
        'rdbChild
        '
        Me.rdbChild.AutoSize = True
        Me.rdbChild.Checked = True
        Me.rdbChild.Location = New System.Drawing.Point(6, 18)
        Me.rdbChild.Name = "rdbChild"
        Me.rdbChild.Size = New System.Drawing.Size(47, 16)
        Me.rdbChild.TabIndex = 1
        Me.rdbChild.TabStop = True
        Me.rdbChild.Text = "赤子"
        Me.rdbChild.UseVisualStyleBackColor = True
        '
        'rdbExpert
        '
        Me.rdbExpert.AutoSize = True
        Me.rdbExpert.Location = New System.Drawing.Point(6, 62)
        Me.rdbExpert.Name = "rdbExpert"
        Me.rdbExpert.Size = New System.Drawing.Size(35, 16)
        Me.rdbExpert.TabIndex = 3
        Me.rdbExpert.Text = "上"
        Me.rdbExpert.UseVisualStyleBackColor = True
        '
        'rdbStandard
        '
        Me.rdbStandard.AutoSize = True
        Me.rdbStandard.Location = New System.Drawing.Point(6, 40)
        Me.rdbStandard.Name = "rdbStandard"
        Me.rdbStandard.Size = New System.Drawing.Size(35, 16)
        Me.rdbStandard.TabIndex = 2
        Me.rdbStandard.Text = "並"
        Me.rdbStandard.UseVisualStyleBackColor = True
        '
        'grbMan
        '
        Me.grbMan.Controls.Add(Me.rdbCom)
        Me.grbMan.Controls.Add(Me.rdbMan)
        Me.grbMan.ForeColor = System.Drawing.Color.Black
        Me.grbMan.Location = New System.Drawing.Point(293, 18)
        Me.grbMan.Name = "grbMan"
        Me.grbMan.Size = New System.Drawing.Size(136, 111)
        Me.grbMan.TabIndex = 20
        Me.grbMan.TabStop = False
        Me.grbMan.Text = "二人目の相手"
        '
        'grbName
        '
        Me.grbName.Controls.Add(Me.Label1)
        Me.grbName.Controls.Add(Me.txtPlayer1)
        Me.grbName.Controls.Add(Me.lblPlayer2)
        Me.grbName.Controls.Add(Me.txtPlayer2)
        Me.grbName.ForeColor = System.Drawing.Color.Black
        Me.grbName.Location = New System.Drawing.Point(151, 18)
        Me.grbName.Name = "grbName"
        Me.grbName.Size = New System.Drawing.Size(136, 111)
        Me.grbName.TabIndex = 20
        Me.grbName.TabStop = False
        Me.grbName.Text = "名前（４文字まで）"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rdbOne)
        Me.GroupBox4.Controls.Add(Me.rdbTwo)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(9, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(136, 111)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "人数"
        '
        'btnPlay
        '
        Me.btnPlay.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPlay.ForeColor = System.Drawing.Color.Blue
        Me.btnPlay.Location = New System.Drawing.Point(269, 576)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(144, 39)
        Me.btnPlay.TabIndex = 20
        Me.btnPlay.Text = "遊び方"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(217, 646)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(249, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "2008 fentedex All Right Reserved."
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnColor)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(346, 268)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(325, 89)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "カードの色"
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.Blue
        Me.btnColor.Location = New System.Drawing.Point(28, 24)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(92, 52)
        Me.btnColor.TabIndex = 0
        Me.btnColor.UseVisualStyleBackColor = False
        '
        'frmTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(683, 679)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTitle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "アルバムde神経衰弱"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.grbStr.ResumeLayout(False)
        Me.grbStr.PerformLayout()
        Me.grbMan.ResumeLayout(False)
        Me.grbMan.PerformLayout()
        Me.grbName.ResumeLayout(False)
        Me.grbName.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents txtUsePictureCount As System.Windows.Forms.TextBox
    Friend WithEvents lblAllPictureCount As System.Windows.Forms.Label
    Friend WithEvents btnPicture As System.Windows.Forms.Button
    Friend WithEvents rdbOne As System.Windows.Forms.RadioButton
    Friend WithEvents txtPlayer1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdbTwo As System.Windows.Forms.RadioButton
    Friend WithEvents lblPlayer2 As System.Windows.Forms.Label
    Friend WithEvents txtPlayer2 As System.Windows.Forms.TextBox
    Friend WithEvents rdbCom As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMan As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRef As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbGod As System.Windows.Forms.RadioButton
    Friend WithEvents rdbExpert As System.Windows.Forms.RadioButton
    Friend WithEvents rdbStandard As System.Windows.Forms.RadioButton
    Friend WithEvents rdbChild As System.Windows.Forms.RadioButton
    Friend WithEvents grbName As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents grbStr As System.Windows.Forms.GroupBox
    Friend WithEvents grbMan As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
End Class
