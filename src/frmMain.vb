''' <summary>
''' Runs a picture-matching memory game on a grid of PictureBoxes built at load from Card_List,
''' where two entries with the same path form a pair. Mouse clicks, or numeric-keypad moves plus
''' Space, send every flip into Judge, which uses Two and Omote to tell a first flip from a second,
''' removes matched pairs, scores them and ends the game when no cards remain. In two-player mode
''' MouseMan doubles as the turn flag: the mouse serves the first player, and the keypad or the
''' computer serves the second. Computer picks cards at random or from Already, the record of cards
''' that have been shown face up.
''' </summary>
Public Class frmMain
    Private Const YOHAKU As Integer = 10 'カード同士の隙間
    Private CARD_WIDTH As Integer = 80 'カードの幅
    Private CARD_HEIGHT As Integer = 60 'カードの高さ
    ''' <summary>
    ''' Number of the card under the keyboard frame lblWaku; it matches the digits in a card's Name,
    ''' not the card's position in pnlMat.Controls.
    ''' </summary>
    Private Waku_No As Integer 'カードウィンドウ識別用変数
    Private Column_Count, Row_Count As Integer '行数と列数
    ''' <summary>
    ''' In ONE mode it stays True; in TWO mode Judge flips it after a missed pair, so True means the
    ''' first player's turn and False the second player's, who uses the keypad or is played by
    ''' Computer.
    ''' </summary>
    Private MouseMan As Boolean = True 'マウスを使用するモードかどうか
    ''' <summary>
    ''' Incremented after every second flip in ONE mode, so when the last pair is found it equals
    ''' the number of attempts used for the hit rate.
    ''' </summary>
    Private Play_Count As Integer = 1 'ゲームのプレイ回数を格納する変数(1で初期化)
    ''' <summary>
    ''' Index 0 counts the first player's pairs, index 1 the second player's.
    ''' </summary>
    Private GetPear(1) As Integer 'ペアを獲得した数を格納する
    ''' <summary>
    ''' Maps "key" &amp; card number to that number for every card that has been face up and is
    ''' still on the board; matched pairs are removed, and the strategy routines search it.
    ''' </summary>
    Private Already As New Hashtable 'カードの表向きの配列
    Private Two As Boolean = False '二枚目を捲っているときのフラグ
    ''' <summary>
    ''' Element 0 holds the card number of the first flip, element 1 that of the second; they are
    ''' compared after the wait to decide a match.
    ''' </summary>
    Private Omote(1) As Integer '表になっているカードの配列
    ''' <summary>
    ''' The card the computer turned first, kept so its second pick can avoid or pair with it.
    ''' </summary>
    Private pic_k As PictureBox 'コンピュータ用変数


    ''' <summary>
    ''' Column count is the rounded square root of the card count and rows are the ceiling of cards
    ''' over columns, e.g. 10 cards give CInt(3.16)=3 columns and 10\3+1=4 rows. Card_List needs at
    ''' least one entry, since Column_Count is used as a divisor.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'カードシートの生成
        Dim i, t_bar, l_bar As Integer
        'アルバムの写真の数
        Dim Card_Total As Integer = Card_List.Count
        'アルバムの写真の数の平方根をとる
        Column_Count = CInt(Math.Sqrt(Card_Total))
        If Card_Total Mod Column_Count = 0 Then
            Row_Count = Card_Total \ Column_Count
        Else
            Row_Count = Card_Total \ Column_Count + 1
        End If

        ' The frame is 4 pixels larger than a card and is always placed 2 pixels up and left of
        ' one, so it surrounds it.
        lblWaku.Size = New Size(CARD_WIDTH + 4, CARD_HEIGHT + 4)
        ' The mat is always sized for 7 columns by 8 rows, 640 by 570, and the grid is centred in
        ' it; with 3 by 4 cards l_bar=(640-270-10)\2=180 and t_bar=(570-280-10)\2=140.
        pnlMat.Size = New Size((CARD_WIDTH + YOHAKU) * 7 + YOHAKU, (CARD_HEIGHT + YOHAKU) * 8 + YOHAKU)
        'センタリング用変数の定義
        l_bar = (pnlMat.Width - (CARD_WIDTH + YOHAKU) * Column_Count - YOHAKU) \ 2
        t_bar = (pnlMat.Height - (CARD_HEIGHT + YOHAKU) * Row_Count - YOHAKU) \ 2

        pnlStatus.Left = pnlMat.Left + pnlMat.Width + YOHAKU

        ' The status panel sits to the right of the mat, and the client area is sized to hold both
        ' with a margin.
        Me.ClientSize = New Size(pnlStatus.Left + pnlStatus.Width + YOHAKU, pnlMat.Top + pnlMat.Height + YOHAKU)

        For i = 0 To Card_Total - 1
            'pictureboxを生成してpnlMatに配置表示
            Dim piCard As New PictureBox
            pnlMat.Controls.Add(piCard)

            With piCard
                ' The digits after "picCard" are the card's index into Card_List; Judge,
                ' pic_Exsist and the strategy routines recover the index from the name and look
                ' cards up by it.
                .Name = "picCard" & i
                .BackColor = Card_Color
                .Width = CARD_WIDTH
                .Height = CARD_HEIGHT
                ' Row-major placement: card i goes to column i Mod Column_Count and row i \
                ' Column_Count, so card 7 with 3 columns sits at column 1, row 2.
                .Left = (.Width + YOHAKU) * (i Mod Column_Count) + YOHAKU + l_bar
                .Top = (.Height + YOHAKU) * (i \ Column_Count) + YOHAKU + t_bar
                .SizeMode = PictureBoxSizeMode.Zoom
                .BorderStyle = BorderStyle.FixedSingle
                .Visible = True
                ' BringToFront moves each new card to index 0 of pnlMat.Controls, so cards fill
                ' the leading indices and the one other control the code expects in pnlMat ends up
                ' last; the pickers rely on this by using only indices 0 to Count-2.
                .BringToFront()
            End With

            AddHandler piCard.Click, AddressOf picCard_Click
            AddHandler piCard.MouseEnter, AddressOf pic_MouseEnter
            AddHandler piCard.MouseLeave, AddressOf pic_MouseLeave
        Next i
        ' ONE mode shows a try counter and hides the second player; TWO mode shows both scores and
        ' whose turn it is.
        Select Case Mode
            Case "ONE"
                lblPlayer1.Text = Player_Name(0) & " さん"
                lblPear1.Text = "0ペア獲得"
                lblCount.Text = Play_Count & "回目"
                lblPlayer2.Visible = False
                lblPear2.Visible = False
                lblBan.Visible = False
            Case "TWO"
                lblPlayer1.Text = Player_Name(0) & " さん"
                lblPear1.Text = "0ペア獲得"
                lblCount.Visible = False
                lblPlayer2.Text = Player_Name(1) & " さん"
                lblPear2.Text = "0ペア獲得"
                lblBan.Text = lblPlayer1.Text & "の番です"
        End Select
    End Sub
    'カードをクリックしたときにめくる処理
    Private Sub picCard_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Mouse flips are accepted only on the mouse player's turn and not while Sleeping is set.
        If MouseMan = False Then Exit Sub
        '待ち時間処理
        If Sleeping = True Then Exit Sub

        Judge(DirectCast(sender, PictureBox)) 'カードの操作

        'COMの操作
        If Mode = "TWO" AndAlso MouseMan = False AndAlso TwoPlayer_Com = True Then
            Do
                Computer(1)
                Computer(2)
            Loop While MouseMan = False AndAlso pnlMat.Controls.Count <> 1
        End If

    End Sub
    ''' <summary>
    ''' Frames the card under the mouse, and MouseLeave hides the frame; both do nothing on the
    ''' keypad player's turn.
    ''' </summary>
    Private Sub pic_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        If MouseMan = False Then Exit Sub
        If Sleeping = True Then Exit Sub
        Dim pic As PictureBox = DirectCast(sender, PictureBox)

        With lblWaku
            .Visible = True
            .Location = New Point(pic.Left - 2, pic.Top - 2)
        End With
    End Sub
    Private Sub pic_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If MouseMan = False Then Exit Sub
        If Sleeping = True Then Exit Sub
        lblWaku.Visible = False
    End Sub
    ''' <summary>
    ''' Keypad 8 and 2 move the frame a whole row up or down, 4 and 6 move it one card, and Space
    ''' flips the framed card, only on the keypad player's turn.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If MouseMan = True Then Exit Sub
        If Sleeping = True Then Exit Sub
        Select Case e.KeyCode
            Case Keys.NumPad8
                pic_Exsist("UD", -Column_Count)
            Case Keys.NumPad2
                pic_Exsist("UD", Column_Count)
            Case Keys.NumPad4
                pic_Exsist("L", -1)
            Case Keys.NumPad6
                pic_Exsist("R", 1)
            Case Keys.Space
                Judge(CType(pnlMat.Controls.Item("picCard" & Waku_No), PictureBox))
        End Select
    End Sub
    ''' <summary>
    ''' Moves Waku_No by d to a card still present. A removed card's name makes Controls.Item return
    ''' Nothing, so reading pic.Left throws and the catch keeps stepping by d. Once the number
    ''' leaves 0 to Card_List.Count-1, it restarts from the old position and steps one at a time in
    ''' d's direction; if that also runs off the end, the frame stays put. Example, 10 cards, 3
    ''' columns, at card 4 with 7 removed: NumPad2 tries 7, then 10, out of range, so 5, 6 and
    ''' onward.
    ''' </summary>
    Private Sub pic_Exsist(ByVal Direction As String, ByVal d As Integer)
        '座標の記録
        Dim lower_limit As Integer = 0
        Dim upper_limit As Integer = Card_List.Count
        ' Saved so the frame can return to its starting card when no card is found.
        Dim Waku_No_RF As Integer = Waku_No

        Dim pic As PictureBox
        'ユーザー視点の操作
        Waku_No += d
        Try
            pic = DirectCast(pnlMat.Controls.Item("picCard" & Waku_No), PictureBox)
            lblWaku.Location = New Point(pic.Left - 2, pic.Top - 2)
        Catch ex As Exception
            While 1
                Waku_No += d
                Try
                    pic = DirectCast(pnlMat.Controls.Item("picCard" & Waku_No), PictureBox)
                    lblWaku.Location = New Point(pic.Left - 2, pic.Top - 2)
                    Exit While
                Catch ex2 As Exception
                    If Waku_No < lower_limit OrElse Waku_No >= upper_limit Then
                        Waku_No = Waku_No_RF
                        If d > 0 Then
                            While 1
                                Waku_No += 1
                                Try
                                    pic = DirectCast(pnlMat.Controls.Item("picCard" & Waku_No), PictureBox)
                                    lblWaku.Location = New Point(pic.Left - 2, pic.Top - 2)
                                    Exit While
                                Catch ex3 As Exception
                                    If Waku_No >= upper_limit Then
                                        Waku_No = Waku_No_RF
                                        Exit While
                                    End If
                                End Try
                            End While
                        Else
                            While 1
                                Waku_No -= 1
                                Try
                                    pic = DirectCast(pnlMat.Controls.Item("picCard" & Waku_No), PictureBox)
                                    lblWaku.Location = New Point(pic.Left - 2, pic.Top - 2)
                                    Exit While
                                Catch ex3 As Exception
                                    If Waku_No < lower_limit Then
                                        Waku_No = Waku_No_RF
                                        Exit While
                                    End If
                                End Try
                            End While
                        End If
                        Exit While
                    End If
                End Try
            End While
        End Try
    End Sub
    ''' <summary>
    ''' Puts the frame on the first card in pnlMat.Controls order and takes Waku_No from its name,
    ''' giving the keypad player a valid card after a turn change or after the framed card was
    ''' removed.
    ''' </summary>
    Private Sub Waku_Position()
        For Each ctl As Control In pnlMat.Controls
            If InStr(ctl.Name, "picCard") > 0 Then
                Waku_No = Replace(ctl.Name, "picCard", "")
                With lblWaku
                    .Visible = True
                    .Location = New Point(ctl.Left - 2, ctl.Top - 2)
                End With
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Turns pic face up from its Card_List path, then either remembers it as the first card or, on
    ''' the second flip, waits, compares the two paths and settles the turn.
    ''' </summary>
    Private Sub Judge(ByVal pic As PictureBox)
        Dim Frm As Form
        Dim i As Integer = Replace(pic.Name, "picCard", "")

        If pic.Image IsNot Nothing Then pic.Image.Dispose()
        pic.Image = Image.FromFile(Card_List(i)) 'カードをめくる処理
        pic.BackColor = Color.White

        If Two = True Then '二枚目をめくったときの処理
            ' Two stays True, so the next flip still counts as the second card.
            If i = Omote(0) Then Exit Sub 'おなじやつをめくったらならなかったことに！
            sWaitTime(1500)
            Omote(1) = i 'めくったカードの数字を動的配列に格納
            'どちらも同じ数字だったらならば処理
            If Card_List(Omote(0)) = Card_List(Omote(1)) Then
                DirectCast(pnlMat.Controls.Item("picCard" & Omote(0)), PictureBox).Image.Dispose()
                pic.Image.Dispose()
                pnlMat.Controls.Remove(pnlMat.Controls.Item("picCard" & Omote(0)))
                pnlMat.Controls.Remove(pnlMat.Controls.Item("picCard" & Omote(1)))
                Frm = New frmPicture
                Frm.Tag = Card_List(Omote(0))
                Frm.ShowDialog()
                Frm.Dispose()
                ' Matched cards leave Already so the strategy routines never point at removed
                ' cards.
                Already.Remove("key" & Omote(0))
                Already.Remove("key" & Omote(1))
                Select Case Mode
                    Case "ONE"
                        GetPear(0) += 1
                        lblPear1.Text = GetPear(0) & "ペア獲得"
                    Case "TWO"
                        ' The pair goes to whoever's turn it is and the turn is not passed, so
                        ' that player flips again; the keypad player's frame is re-placed because
                        ' the card it was on may be gone.
                        If MouseMan = True Then
                            GetPear(0) += 1
                            lblPear1.Text = GetPear(0) & "ペア獲得"
                        Else
                            GetPear(1) += 1
                            lblPear2.Text = GetPear(1) & "ペア獲得"
                            Waku_Position()
                        End If
                End Select

                'カードがコントロールシートに存在しないとき結果表示画面に移行
                If pnlMat.Controls.Count = 1 Then
                    Dim frmR As New frmResult

                    frmR.Owner = Me
                    Select Case Mode
                        Case "ONE"
                            ' Hit rate is pairs over attempts: 10 cards in 8 attempts give
                            ' 5/8*100=62.5, which CInt rounds to the even 62.
                            frmR.Tag = "命中率：" & CInt(Card_List.Count / 2 / Play_Count * 100) & "％"
                        Case "TWO"
                            ' The sign of the pair difference picks the winner or a draw.
                            Select Case GetPear(0) - GetPear(1)
                                Case Is > 0
                                    frmR.Tag = lblPlayer1.Text & "の勝ち！"
                                Case Is < 0
                                    frmR.Tag = lblPlayer2.Text & "の勝ち！"
                                Case 0
                                    frmR.Tag = "引き分け！"
                            End Select
                    End Select
                    frmR.ShowDialog()
                    frmR.Dispose()

                    Me.Close()
                End If
            Else 'ならなかった処理
                ' On a miss both cards turn face down; the second is recorded in Already, the
                ' first having been recorded on its own flip.
                pic.Image.Dispose()
                pic.Image = Nothing
                pic.BackColor = Card_Color
                With DirectCast(pnlMat.Controls.Item("picCard" & Omote(0)), PictureBox)
                    .Image.Dispose()
                    .Image = Nothing
                    .BackColor = Card_Color
                End With
                If Not Already.ContainsKey("key" & Omote(1)) Then Already.Add("key" & Omote(1), Omote(1))

                If Mode = "TWO" Then
                    ' Only a miss passes the turn in TWO mode; passing it to the second player
                    ' places the keypad frame.
                    MouseMan = Not MouseMan
                    If MouseMan = False Then Waku_Position()
                    If MouseMan = True Then
                        lblBan.Text = lblPlayer1.Text & "の番です"
                    Else
                        lblBan.Text = lblPlayer2.Text & "の番です"
                    End If
                End If
            End If
            Two = False
            If Mode = "ONE" Then
                Play_Count += 1
                lblCount.Text = Play_Count & "回目"
            End If
        Else '一度目にまくった数字の設置
            Omote(0) = i
            Two = True
            ' A first flip is remembered in Omote(0) and in Already.
            If Not Already.ContainsKey("key" & Omote(0)) Then Already.Add("key" & Omote(0), Omote(0))
        End If 'カードの操作

    End Sub
    ''' <summary>
    ''' Plays one computer flip after sWaitTime(1500): Count 1 picks the first card, 2 the second.
    ''' The strategy routine is used always at Level.God, with chance 1 in 2 at Expert, 1 in 3 at
    ''' Standard and never at Child; otherwise a random card is chosen. r is drawn afresh each call,
    ''' so the two flips of one turn can use different methods.
    ''' </summary>
    Private Sub Computer(ByVal Count As Integer)
        Dim rand As New Random
        sWaitTime(1500) '考える時間

        Select Case ComLevel
            Case Level.Child
                Select Case Count
                    Case 1
                        一枚目ランダム()
                    Case 2
                        二枚目ランダム()
                End Select
            Case Level.Standard
                Dim r As Integer = rand.Next(3)
                Select Case Count
                    Case 1
                        If r = 0 Then
                            一枚目セオリー()
                        Else
                            一枚目ランダム()
                        End If
                    Case 2
                        If r = 0 Then
                            二枚目セオリー()
                        Else
                            二枚目ランダム()
                        End If
                End Select
            Case Level.Expert
                Dim r As Integer = rand.Next(2)
                Select Case Count
                    Case 1
                        If r = 0 Then
                            一枚目セオリー()
                        Else
                            一枚目ランダム()
                        End If
                    Case 2
                        If r = 0 Then
                            二枚目セオリー()
                        Else
                            二枚目ランダム()
                        End If
                End Select
            Case Level.God
                Select Case Count
                    Case 1
                        一枚目セオリー()
                    Case 2
                        二枚目セオリー()
                End Select
        End Select
    End Sub
    Private Sub 一枚目ランダム()
        Dim Sel As Integer
        Dim pic As PictureBox

        Dim RndBrd As New Random
        ' Next(Count - 1) yields 0 to Count-2, the card indices, leaving out the last control.
        Sel = RndBrd.Next(pnlMat.Controls.Count - 1)

        pic = DirectCast(pnlMat.Controls.Item(Sel), PictureBox)
        pic_k = pic
        Judge(pic)
    End Sub
    Private Sub 二枚目ランダム()
        Dim Sel As Integer
        Dim pic As PictureBox

        Dim RndBrd As New Random

        While 1
            Sel = RndBrd.Next(pnlMat.Controls.Count - 1)
            pic = DirectCast(pnlMat.Controls.Item(Sel), PictureBox)
            ' Reads as (pic Is pic_k) = False, so drawing repeats until a card other than the
            ' first is chosen.
            If pic Is pic_k = False Then
                Judge(pic)
                Exit Sub
            End If
        End While
    End Sub
    ''' <summary>
    ''' If Already holds two different cards with the same path, a known pair, one of them is turned
    ''' so 二枚目セオリー can find its partner; otherwise a random card never shown face up is turned.
    ''' </summary>
    Private Sub 一枚目セオリー()
        Dim k As Integer
        Dim Index As Integer
        Dim Sentakushi As New ArrayList
        Dim pic As PictureBox
        Dim rand As Random = New Random

        For Each key_d As String In Already.Keys
            For Each key_dd As String In Already.Keys
                If Not key_d = key_dd Then
                    If Card_List(Already(key_d)) = Card_List(Already(key_dd)) Then
                        pic = pnlMat.Controls("picCard" & Already(key_d))
                        pic_k = pic
                        Judge(pic)
                        Exit Sub
                    End If
                End If
            Next
        Next

        ' Collects the numbers of cards on the board that are absent from Already's values.
        For k = 0 To pnlMat.Controls.Count - 2
            pic = DirectCast(pnlMat.Controls.Item(k), PictureBox)
            Index = Replace(pic.Name, "picCard", "")
            Dim Misetadeshita As Boolean '見せたことのあるカード
            Misetadeshita = False
            For Each key As String In Already.Keys
                If Index = Already(key) Then
                    Misetadeshita = True
                    Exit For
                End If
            Next
            If Misetadeshita = False Then
                Sentakushi.Add(Index)
            End If
        Next
        Index = rand.Next(Sentakushi.Count)
        pic = pnlMat.Controls.Item("picCard" & Sentakushi.Item(Index))
        pic_k = pic
        Judge(pic)
    End Sub

    ''' <summary>
    ''' Turns a remembered card with the same path as pic_k when Already has one, which guarantees a
    ''' match, else a random card never shown face up.
    ''' </summary>
    Private Sub 二枚目セオリー()
        Dim k As Integer
        Dim Index As Integer
        Dim Sentakushi As New ArrayList
        Dim pic As PictureBox
        Dim rand As Random = New Random

        Index = Replace(pic_k.Name, "picCard", "")

        For Each key As String In Already.Keys
            pic = DirectCast(pnlMat.Controls.Item("picCard" & Already(key)), PictureBox)
            ' pic_k itself is in Already, since Judge recorded it on the first flip, so it is
            ' skipped here.
            If Not pic Is pic_k Then
                If Card_List(Index) = Card_List(Already(key)) Then
                    Judge(pic)
                    Exit Sub
                End If
            End If
        Next

        For k = 0 To pnlMat.Controls.Count - 2
            pic = DirectCast(pnlMat.Controls.Item(k), PictureBox)
            Index = Replace(pic.Name, "picCard", "")
            Dim Misetadeshita As Boolean '見せたことのあるカード
            Misetadeshita = False
            For Each key As String In Already.Keys
                If Index = Already(key) Then
                    Misetadeshita = True
                    Exit For
                End If
            Next
            If Misetadeshita = False Then
                Sentakushi.Add(Index)
            End If
        Next

        Index = rand.Next(Sentakushi.Count)
        pic = pnlMat.Controls.Item("picCard" & Sentakushi.Item(Index))
        Judge(pic)
    End Sub
End Class
