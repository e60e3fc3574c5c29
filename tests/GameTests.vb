''' <summary>The game window in each way to play, and the windows it opens, from the first card to the result.</summary>
Public Class GameTests

    ''' <summary>
    ''' The 50 ms timer can only tick while sWaitTime pumps messages through DoEvents, so any
    ''' recorded value proves events ran during the wait; each must be True, and Sleeping must be
    ''' False afterwards.
    ''' </summary>
    <Fact>
    Public Sub WaitKeepsHandlingEventsWhileSleeping()
        Dim during As New List(Of Boolean)
        Using tick As New Timer With {.Interval = 50}
            AddHandler tick.Tick, Sub() during.Add(Sleeping)
            tick.Start()
            sWaitTime(300)
        End Using
        Assert.NotEmpty(during)
        Assert.All(during, Sub(asleep) Assert.True(asleep))
        Assert.False(Sleeping)
    End Sub

    <Fact>
    Public Sub OnePlayerGameCountsTriesTakesPairsAndEndsWithTheHitRate()
        Mode = "ONE"
        Player_Name(0) = "一人"
        ' In ABAB cards 0 and 2 share a picture, as do cards 1 and 3.
        Dim shown As List(Of String) = Play("ABAB",
            Sub(game)
                ' A second click on the same card is not a try, so the count stays at one.
                ClickCard(game, 0)
                ClickCard(game, 0)
                Assert.NotNull(Card(game, 0).Image)
                Assert.Equal("1回目", game.lblCount.Text)

                ' A miss turns both cards face down in the Blue back colour and starts try two.
                ClickCard(game, 1)
                Assert.All({Card(game, 0), Card(game, 1)}, Sub(c) Assert.Null(c.Image))
                Assert.All({Card(game, 0), Card(game, 1)}, Sub(c) Assert.Equal(Color.Blue, c.BackColor))
                Assert.Equal("2回目", game.lblCount.Text)

                ClickCard(game, 0)
                ClickCard(game, 2)
                Assert.Null(Card(game, 0))
                Assert.Null(Card(game, 2))
                Assert.Equal("1ペア獲得", game.lblPear1.Text)
                Assert.Equal("3回目", game.lblCount.Text)

                ClickCard(game, 1)
                ClickCard(game, 3)
            End Sub)
        ' Each pair opens its picture window; the result reports 2 pairs in 3 tries, 2/3 = 66.7,
        ' shown as 67%.
        Assert.Equal({Card_List(0), Card_List(1), "命中率：67％ めくった回数：3回"}, shown)
    End Sub

    <Fact>
    Public Sub TwoPeopleTakeTurnsWithMouseAndNumericKeypadUntilADraw()
        Mode = "TWO"
        Player_Name(0) = "P_1"
        Player_Name(1) = "P_2"
        TwoPlayer_Com = False
        ' 0 1 2
        ' 3 4 5
        ' 6 7
        Dim shown As List(Of String) = Play("AABBCDCD",
            Sub(game)
                ' Framed means lblWaku is visible 2 pixels up and left of the card.
                Dim framed = Function(i As Integer) game.lblWaku.Visible AndAlso game.lblWaku.Location = Card(game, i).Location - New Size(2, 2)
                ClickCard(game, 0)
                ClickCard(game, 1)
                ClickCard(game, 2)
                ClickCard(game, 3)
                Assert.Equal("P_1 さんの番です", game.lblBan.Text)
                ' Player 1 kept the turn through two pairs; this miss passes it.
                ClickCard(game, 4)
                ClickCard(game, 5)
                Assert.Equal("P_2 さんの番です", game.lblBan.Text)

                ClickCard(game, 4)
                Assert.Null(Card(game, 4).Image)
                Assert.True(framed(7))
                ' NumPad8 moves the frame from 7 up a row to 4; NumPad2 and NumPad4 then bring it
                ' to 6.
                Press(game, Keys.NumPad8)
                Assert.True(framed(4))
                Press(game, Keys.Space)
                Press(game, Keys.NumPad2)
                Press(game, Keys.NumPad4)
                Assert.True(framed(6))
                ' Turning over 6 matches 4, so player 2 keeps the turn.
                Press(game, Keys.Space)
                Assert.Equal("P_2 さんの番です", game.lblBan.Text)
                Assert.Equal("1ペア獲得", game.lblPear2.Text)

                Press(game, Keys.NumPad4)
                Assert.True(framed(5))
                Press(game, Keys.Space)
                Press(game, Keys.NumPad6)
                Assert.True(framed(7))
                Press(game, Keys.Space)
            End Sub)
        Assert.Equal("引き分け！ P_1 さん 2ペア獲得 P_2 さん 2ペア獲得", shown.Last())
        ' Four picture windows and the result make five.
        Assert.Equal(5, shown.Count)
    End Sub

    <Fact>
    Public Sub GodComputerPlaysAfterAMissAndTakesThePairsItHasSeen()
        Mode = "TWO"
        Player_Name(0) = "P_1"
        Player_Name(1) = "COM"
        TwoPlayer_Com = True
        ComLevel = Level.God
        Dim shown As List(Of String) = Play("ABAB",
            Sub(game)
                ' After this miss the computer takes both pairs with no further input; two picture
                ' windows and the result make three.
                ClickCard(game, 0)
                ClickCard(game, 1)
            End Sub)
        Assert.Equal("COM さんの勝ち！ P_1 さん 0ペア獲得 COM さん 2ペア獲得", shown.Last())
        Assert.Equal(3, shown.Count)
    End Sub

End Class
