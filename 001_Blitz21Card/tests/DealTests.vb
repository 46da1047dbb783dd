''' <summary>
''' Checks how Get Deal reads host deals from chat. A registered card takes the latest valid,
''' started deal; it shows that deal's round, points and card count, and refuses bad or repeated
''' ones. World.Deal takes the host, round, points, a started flag, then card numbers in deal order.
''' </summary>
Public Class DealTests
    <Fact>
    Sub GetDealDealsTheHostsLatestDeal()
        Using world As New World()
            Dim card = world.Registered()
            world.Say(World.Deal("Dealer", 1, 0, True, 5))
            ' Queen of hearts first.
            world.Say(World.Deal("Dealer", 3, 7, True, 51, 1))
            card.Button_GetDeal.PerformClick()
            Assert.Empty(world.Boxes)
            Assert.Equal("3|7|52", card.Label_Round.Text & "|" & card.Label_Points.Text & "|" & card.Label_CardsLeft.Text)
            Assert.Equal("Queen of Hearts", world.Tip(card.PB_NextCard))
            Assert.NotNull(card.PB_NextCard.Image)
            ' Playing one card moves PB_NextCard on to the deal's second card.
            world.Play(1)
            Assert.Equal("Ace of Spades", world.Tip(card.PB_NextCard))
        End Using
    End Sub

    <Fact>
    Sub AnUnstartedRoundWaitsForTheTimerLine()
        Using world As New World()
            Dim card = world.Registered()
            world.Say(World.Deal("Dealer", 2, 0, False, 13))
            card.Button_GetDeal.PerformClick()
            Assert.Equal({"Error, Round not started yet"}, world.Boxes)
            ' A refused deal leaves the card count at zero.
            Assert.Equal("0", card.Label_CardsLeft.Text)
            world.Say("Dealer: ** Timer Started for Round 2 - Get Your Cards Now **" & vbLf)
            card.Button_GetDeal.PerformClick()
            Assert.Equal("2|52", card.Label_Round.Text & "|" & card.Label_CardsLeft.Text)
            Assert.Equal("King of Spades", world.Tip(card.PB_NextCard))
        End Using
    End Sub

    <Fact>
    Sub BadDealsAreRefused()
        Using world As New World()
            Dim card = world.Registered()
            world.Say(World.Deal("Dealer", 1, 0, True).Replace("DB", "DBX"))
            card.Button_GetDeal.PerformClick()
            ' Coded for another host, sent under Dealer's name.
            world.Say(World.Deal("Dealor", 1, 0, True).Replace("Dealor:", "Dealer:"))
            card.Button_GetDeal.PerformClick()
            ' The first deal fails on its altered content. The second was built for Dealor, so it
            ' is refused when Dealer sends it.
            Assert.Equal({"Error, Invalid Deal Received", "Error, Invalid Avie Sent ESPs"}, world.Boxes)
            Assert.Equal("0", card.Label_CardsLeft.Text)
        End Using
    End Sub

    <Fact>
    Sub TakingTheSameRoundAgainAsksFirst()
        Using world As New World()
            Dim card = world.Registered()
            world.Say(World.Deal("Dealer", 1, 0, True, 5))
            card.Button_GetDeal.PerformClick()
            world.Play(1)
            ' Answer sets the reply to the retake question. No keeps the played card, so 51
            ' remain; Yes restarts the deal at 52 with an empty grid.
            world.Answer = "No"
            card.Button_GetDeal.PerformClick()
            Assert.Equal("51", card.Label_CardsLeft.Text)
            world.Answer = "Yes"
            card.Button_GetDeal.PerformClick()
            Assert.Equal("52", card.Label_CardsLeft.Text)
            Assert.Null(card.CardGrid1.Image)
            Assert.Equal(2, world.Boxes.Count)
            Assert.StartsWith("You have already taken this deal", world.Boxes(1))
        End Using
    End Sub
End Class
