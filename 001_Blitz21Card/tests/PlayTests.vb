''' <summary>
''' Plays cards onto the 4x4 grid and checks the line totals, the score and the ESP sent to the
''' host. A line that reaches exactly 21 scores a point and clears that line. A bust with no 21
''' loses a point and clears the whole grid. The anti-blitz card turns both signs around.
''' </summary>
Public Class PlayTests
    <Fact>
    Sub PlayingACardLaysItAndScoresA21()
        Using world As New World()
            Dim card = world.Registered()
            ' Ten of spades, then ace of clubs.
            world.Say(World.Deal("Dealer", 1, 0, True, 10, 14))
            card.Button_GetDeal.PerformClick()
            world.Play(1)
            Assert.Equal("10 of Spades", world.Tip(card.CardGrid1))
            Assert.Equal("10 0 0 0 10 0 0 0", world.Totals())
            Assert.Equal("51", card.Label_CardsLeft.Text)
            Assert.DoesNotContain("Blitz21:Round", world.Read("chat.txt"))
            ' Cell 1 is already taken, so this play is ignored, the ace stays next and the count
            ' stays at 51.
            world.Play(1)
            Assert.Equal("51", card.Label_CardsLeft.Text)
            ' Cell 5 sits below cell 1, so column 1 becomes 10 + 11 = 21. The line scores and is
            ' cleared, and only then is the round ESP sent.
            world.Play(5)
            Assert.Equal("0 0 0 0 0 0 0 0", world.Totals())
            Assert.Null(card.CardGrid1.Image)
            Assert.Equal("1", card.Label_Points.Text)
            Assert.EndsWith(vbLf & "ESP to Dealer: Blitz21:Round1:15", world.Read("chat.txt"))
            Assert.Equal("50", card.Label_CardsLeft.Text)
        End Using
    End Sub

    <Fact>
    Sub AnAceCountsElevenWhileTheLineStaysUnder22AndFacesCountTen()
        Using world As New World()
            Dim card = world.Registered()
            ' Ace, five and queen of spades along the top row.
            world.Say(World.Deal("Dealer", 1, 0, True, 1, 5, 12))
            card.Button_GetDeal.PerformClick()
            world.Play(1, 2)
            Assert.Equal("11 5 0 0 16 0 0 0", world.Totals())
            ' The queen would make the top row 11 + 5 + 10 = 26, so the ace in that row drops to 1
            ' and the row reads 16. Column 1 holds the ace alone and keeps 11.
            world.Play(3)
            Assert.Equal("11 5 10 0 16 0 0 0", world.Totals())
        End Using
    End Sub

    <Fact>
    Sub BustsLoseOnlyWhenNoLineMade21()
        Using world As New World()
            Dim card = world.Registered()
            ' 10, 6, K, Q, then a 5 that makes the top row 21 and the third column 25, then a 9
            ' that busts the third column alone.
            world.Say(World.Deal("Dealer", 1, 0, True, 10, 6, 13, 12, 5, 9))
            card.Button_GetDeal.PerformClick()
            ' Row 1 reaches 10 + 6 + 5 = 21 and scores, even though column 3 busts at 10 + 10 + 5
            ' = 25 on the same card. Only row 1's cells are cleared.
            world.Play(1, 2, 7, 11, 3)
            Assert.Equal("1", card.Label_Points.Text)
            Assert.Equal("0 0 20 0 0 10 10 0", world.Totals())
            ' Cell 15 puts the nine under the king and queen, so column 3 totals 29 with no 21
            ' anywhere. The point is lost and the whole grid is cleared.
            world.Play(15)
            Assert.Equal("0", card.Label_Points.Text)
            Assert.Equal("0 0 0 0 0 0 0 0", world.Totals())
            Assert.EndsWith(vbLf & "ESP to Dealer: Blitz21:Round1:127B3F", world.Read("chat.txt"))
        End Using
    End Sub

    <Fact>
    Sub TheAntiBlitzCardScoresTheOtherWayRound()
        Using world As New World("chat.txt", "Hostess:  * Anti-Blitz: Please Register Your Card Now * " & vbLf)
            Dim card = world.Open()
            card.Button_Register.PerformClick()
            world.Say(World.Deal("Hostess", 1, 0, True, 10, 14, 13, 13, 13))
            card.Button_GetDeal.PerformClick()
            ' Column 1 makes 10 + 11 = 21, and on the anti-blitz card that takes a point away.
            world.Play(1, 5)
            Assert.Equal("-1", card.Label_Points.Text)
            ' The three kings bust column 2 at 30, which gives the point back.
            world.Play(2, 6, 10)
            Assert.Equal("0", card.Label_Points.Text)
        End Using
    End Sub
End Class
