''' <summary>
''' Lets the player set up a picture-matching card game and then starts it. The folder button walks
''' the chosen folder and all its subfolders, collecting image file paths into Picture_List and
''' showing how many were found. The start button depends on that list, so a folder must be chosen
''' first. It checks the number of pictures and the player names, fills the shared values Mode,
''' Player_Name, TwoPlayer_Com, ComLevel, Card_List and Card_Color, and opens frmMain modally. The
''' radio-button handlers switch the second-player and computer-strength controls on and off.
''' </summary>
Public Class frmTitle

    '-------------------------------------------------------------------
    ' 変数定義
    '-------------------------------------------------------------------
    Private Picture_List As New ArrayList()

#Region "イベント処理"

    '-------------------------------------------------------------------
    ' 名称 : 参照ボタン押下処理
    ' 機能 : フォルダ選択ダイアログを表示
    ' 備考 :
    '-------------------------------------------------------------------
    Private Sub btnRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRef.Click

        '------------------------------------------
        '  フォルダ選択ダイアログを表示
        '------------------------------------------
        FolderBrowserDialog.ShowDialog()

        '------------------------------------------
        '  選択されたパスを設定
        '------------------------------------------
        txtPath.Text = FolderBrowserDialog.SelectedPath

    End Sub

    '-------------------------------------------------------------------
    ' 名称 : フォルダ決定ボタン押下処理
    ' 機能 : 指定されたパスのフォルダ数の取得し、テキストボックスに表示
    ' 備考 :
    '-------------------------------------------------------------------
    Private Sub btnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicture.Click

        '------------------------------------------
        ' 指定されたパス内のフォルダ数を取得し
        ' テキストボックスに表示
        '------------------------------------------
        If System.IO.Directory.Exists(txtPath.Text) = False Then
            ' The function returns before the list is cleared, so a bad path leaves the previous
            ' list and count on screen.
            Return
        End If

        '------------------------------------------
        ' リストのクリア
        '------------------------------------------
        Picture_List.Clear()

        '-------------------------------------------
        '  ファイルのリストを取得
        '-------------------------------------------
        Try
            ' If the top folder cannot be read, whatever was collected before the exception is
            ' kept, and that count is shown.
            Get_File(txtPath.Text, Picture_List)
        Catch ex As UnauthorizedAccessException
            ' 読み取り権限のないフォルダは画像なしとする
        End Try

        '------------------------------------------
        '  総ファイル数を表示
        '------------------------------------------
        lblAllPictureCount.Text = Picture_List.Count

    End Sub

    '-------------------------------------------------------------------
    '  ファイル取得処理
    '-------------------------------------------------------------------
    Private Sub Get_File(ByVal Name As String, ByRef List As ArrayList)

        ' Extensions are compared as exact, case-sensitive strings, so "a.PNG" or "a.jpeg" is
        ' skipped while "a.JPG" is kept.
        Dim Ext() As String = {".jpg", ".JPG", ".gif", ".png", ".bmp"}
        Dim DirInfo As IO.DirectoryInfo
        Dim D As IO.DirectoryInfo
        Dim F As IO.FileInfo
        Dim i As Integer


        '-------------------------------------------
        ' 指定されたフォルダ情報を取得
        '-------------------------------------------
        DirInfo = New IO.DirectoryInfo(Name)

        '-------------------------------------------
        ' 指定されたフォルダ内の、フォルダリスト
        ' の取得
        '-------------------------------------------
        For Each D In DirInfo.GetDirectories()
            Try
                ' Subfolders are searched depth-first, before the current folder's files. An
                ' unreadable subfolder is skipped, and its sibling folders are still searched.
                Get_File(D.FullName, List)
            Catch ex As UnauthorizedAccessException
                ' 読み取り権限のないフォルダは飛ばす
            End Try
        Next

        '-------------------------------------------
        ' 指定されたフォルダの、ファイル一覧を走査
        '-------------------------------------------
        For Each F In DirInfo.GetFiles()

            '-------------------------------------------
            ' 拡張子のチェック
            '-------------------------------------------
            For i = 0 To Ext.Length - 1

                '-------------------------------------------
                ' 拡張子が一致するかをチェック
                '-------------------------------------------
                If F.Extension = Ext(i) Then
                    ' On a match, i stays at the matching index. If nothing matches, the loop ends
                    ' with i equal to Ext.Length.
                    Exit For
                End If
            Next

            '-------------------------------------------
            ' 最後まで拡張子が一致するものが見つからなかった場合
            ' は追加処理を行わない。
            '-------------------------------------------
            If i < Ext.Length Then
                ' For example, ".gif" stops at i = 2, and 2 < 5 adds the file. ".txt" finishes
                ' with i = 5, so it is not added.
                List.Add(F.FullName)
            End If

        Next

    End Sub

    '-------------------------------------------------------------------
    ' 名称 : カードの色選択処理
    ' 機能 : カラー選択ダイアログを表示
    ' 備考 :
    '-------------------------------------------------------------------
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click

        '------------------------------------------
        '  カラー選択ダイアログを表示
        '------------------------------------------
        ColorDialog.ShowDialog()

        ' 選択された色をボタンに設定
        btnColor.BackColor = ColorDialog.Color

    End Sub

    '-------------------------------------------------------------------
    ' 名称 : スタートボタン押下処理
    ' 機能 : 入力された値をグローバル変数に設定
    '       : ゲームを開始する
    ' 備考 :
    '-------------------------------------------------------------------
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click


        Dim Target_Data_1 As Integer
        Dim Target_Data_2 As Integer
        Dim Work_Name As String
        Dim MainForm As frmMain
        Dim Cnt As Integer
        Dim Num As Integer
        Dim Ran As System.Random

        '-------------------------------------------
        ' 数値であるか検証を行う
        '-------------------------------------------
        If Picture_List.Count = 0 Then
            ' With no pictures collected, there is nothing to deal, so the click does nothing.
            Return
        End If

        If IsNumeric(txtUsePictureCount.Text) = False Then
            Return
        End If

        ' This check runs before the CInt calls below. Because it caps the value at
        ' Picture_List.Count, those conversions cannot overflow.
        If Math.Round(CDbl(txtUsePictureCount.Text)) > Picture_List.Count Then
            Return
        End If

        ' Math.Round and CInt both round half to even, so "2.5" counts as 2 here and later. "0.4"
        ' rounds to 0 and is rejected.
        If Math.Round(CDbl(txtUsePictureCount.Text)) < 1 Then
            Return
        End If

        '-------------------------------------------
        ' 数値範囲の検証
        '-------------------------------------------
        If CInt(txtUsePictureCount.Text) > 28 Then
            ' At most 28 pictures are used, which gives at most 56 cards once each picture is
            ' doubled.
            Return
        End If

        '-------------------------------------------
        ' 一人で遊ぶ場合
        '-------------------------------------------
        If rdbOne.Checked = True Then
            ' 必須設定項目のチェック
            If txtPlayer1.Text = "" Then
                Return
            End If
            ' If neither mode button is checked, Mode and the names keep their values from a
            ' previous game.
            Mode = "ONE"
            Player_Name(0) = txtPlayer1.Text

            '-------------------------------------------
            ' 二人で遊ぶ場合
            '-------------------------------------------
        ElseIf rdbTwo.Checked = True Then
            ' 必須設定項目がチェック
            If txtPlayer1.Text = "" Then
                Return
            End If

            If txtPlayer2.Text = "" Then
                Return
            End If

            Mode = "TWO"
            Player_Name(0) = txtPlayer1.Text
            Player_Name(1) = txtPlayer2.Text

            ' If none of the four level buttons is checked, ComLevel keeps its earlier value.
            TwoPlayer_Com = rdbCom.Checked
            If rdbChild.Checked Then
                ComLevel = Level.Child
            ElseIf rdbStandard.Checked Then
                ComLevel = Level.Standard
            ElseIf rdbExpert.Checked Then
                ComLevel = Level.Expert
            ElseIf rdbGod.Checked Then
                ComLevel = Level.God
            End If

        End If

        ' リストを空にする
        Card_List.Clear()

        '-------------------------------------------
        ' プレイに使用するリスト作成
        '-------------------------------------------
        Num = CInt(txtUsePictureCount.Text)

        ' One Random instance serves both shuffles below.
        Ran = New Random

        ' The loop runs from 0 to Count*2 inclusive, so 10 pictures get 21 random swaps. A swap of
        ' an index with itself is harmless. This spreads the picture choice over the whole folder
        ' rather than its first files.
        For Cnt = 0 To Picture_List.Count * 2

            Target_Data_1 = Ran.Next(Picture_List.Count)
            Target_Data_2 = Ran.Next(Picture_List.Count)

            Work_Name = Picture_List(Target_Data_1)
            Picture_List(Target_Data_1) = Picture_List(Target_Data_2)
            Picture_List(Target_Data_2) = Work_Name

        Next

        ' The first Num shuffled pictures are each added twice to make a pair. For example, Num =
        ' 3 gives 6 entries.
        For Cnt = 0 To Num - 1
            Card_List.Add(Picture_List(Cnt))
            Card_List.Add(Picture_List(Cnt))
        Next

        ' A second shuffle over Card_List.Count*2+1 swaps breaks up the adjacent pairs. The Clear
        ' above keeps cards from a previous game out of this list.
        For Cnt = 0 To Card_List.Count * 2

            Target_Data_1 = Ran.Next(Card_List.Count)
            Target_Data_2 = Ran.Next(Card_List.Count)

            Work_Name = Card_List(Target_Data_1)
            Card_List(Target_Data_1) = Card_List(Target_Data_2)
            Card_List(Target_Data_2) = Work_Name

        Next

        ' The color comes from the button, so the button's own default color is used if no color
        ' was ever picked.
        Card_Color = btnColor.BackColor

        '-------------------------------------------
        ' メイン処理
        '-------------------------------------------
        MainForm = New frmMain
        ' The title form waits here until the game closes. Picture_List keeps its shuffled order,
        ' and the next start shuffles it again.
        MainForm.ShowDialog()
        MainForm.Dispose()

    End Sub

    '-------------------------------------------------------------------
    ' 名称 : 遊び方ボタン押下処理
    ' 機能 : 遊び方説明画面を表示する
    ' 備考 :
    '-------------------------------------------------------------------
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click

        Dim frm As frmPlay

        '-------------------------------------------
        ' 遊び説明ダイアログを表示
        '-------------------------------------------
        frm = New frmPlay
        ' Uses the same modal show-then-dispose pattern as the game form.
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    '-------------------------------------------------------------------
    ' 名称 : １人で遊ぶチェック変更処理
    ' 機能 : 二人プレイ用のグループボックスの使用不可にする
    ' 備考 :
    '-------------------------------------------------------------------
    Private Sub rdbOne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbOne.CheckedChanged

        ' This handler fires on both check and uncheck, so the second-player controls follow the
        ' radio button's state either way.
        grbMan.Enabled = Not rdbOne.Checked
        grbStr.Enabled = Not rdbOne.Checked
        lblPlayer2.Enabled = Not rdbOne.Checked
        txtPlayer2.Enabled = Not rdbOne.Checked

        ' The handler is called directly with empty arguments to reapply the computer-strength
        ' rule. When two-player mode returns, the line above has just re-enabled grbStr, and this
        ' call disables it again if a human opponent is chosen.
        rdbMan_CheckedChanged(Nothing, Nothing)

    End Sub

    '-------------------------------------------------------------------
    ' 名称 : 二人の相手でコンピュータ選択チェック処理
    ' 機能 : コンピュータの強さの選択の用意使用不可にする
    ' 備考 :
    '-------------------------------------------------------------------
    Private Sub rdbMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbMan.CheckedChanged

        ' In one-player mode, nothing is done here, so grbStr stays disabled as set by the
        ' one-player handler.
        If rdbTwo.Checked = True Then
            grbStr.Enabled = Not rdbMan.Checked
        End If

    End Sub

#End Region

End Class
